Partial Class ElbeNo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElbeNo))
        Me.tbXDebug.Controls.Add(Me.GroupBox12)
        Me.tbXDebug.Controls.Add(Me.GroupBox11)
        Me.tbXDebug.Controls.Add(Me.lblADCVal)
        Me.tbXDebug.Controls.Add(Me.Label126)
        Me.tbXDebug.Controls.Add(Me.Label127)
        Me.tbXDebug.Controls.Add(Me.Label128)
        Me.tbXDebug.Controls.Add(Me.pbADCVal)
        Me.tbXDebug.Controls.Add(Me.btnFWPackage)
        Me.tbXDebug.Controls.Add(Me.btnRcmFwUpload)
        Me.tbXDebug.Controls.Add(Me.btnAvrFwUpload)
        Me.tbXDebug.Controls.Add(Me.GroupBox8)
        Me.tbXDebug.Location = New System.Drawing.Point(4, 25)
        Me.tbXDebug.Name = "tbXDebug"
        Me.tbXDebug.Padding = New System.Windows.Forms.Padding(3)
        Me.tbXDebug.Size = New System.Drawing.Size(612, 315)
        Me.tbXDebug.TabIndex = 2
        Me.tbXDebug.Text = "DEBUG"
        Me.tbXDebug.UseVisualStyleBackColor = True
        '
        'lblTaxVal
        '
        Me.lblTaxVal.AutoSize = True
        Me.lblTaxVal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTaxVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaxVal.Location = New System.Drawing.Point(393, 47)
        Me.lblTaxVal.Name = "lblTaxVal"
        Me.lblTaxVal.Size = New System.Drawing.Size(115, 17)
        Me.lblTaxVal.TabIndex = 49
        Me.lblTaxVal.Text = "Step Attenuator Tax"
        '
        'lblctmp
        '
        Me.lblctmp.AutoSize = True
        Me.lblctmp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblctmp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblctmp.Location = New System.Drawing.Point(256, 7)
        Me.lblctmp.Name = "lblctmp"
        Me.lblctmp.Size = New System.Drawing.Size(119, 15)
        Me.lblctmp.TabIndex = 48
        Me.lblctmp.Text = "Controller  Temperature"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.tbSerialNo_c)
        Me.GroupBox9.Controls.Add(Me.tbSerialNo_b)
        Me.GroupBox9.Controls.Add(Me.tbSerialNo_a)
        Me.GroupBox9.Controls.Add(Me.btnDbgSendSerialno)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.Label26)
        Me.GroupBox9.Controls.Add(Me.PictureBox1)
        Me.GroupBox9.Location = New System.Drawing.Point(229, 170)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(321, 139)
        Me.GroupBox9.TabIndex = 35
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Serial Number"
        '
        'tbSerialNo_c
        '
        Me.tbSerialNo_c.Font = New System.Drawing.Font("Courier New", 19.0!)
        Me.tbSerialNo_c.Location = New System.Drawing.Point(242, 95)
        Me.tbSerialNo_c.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tbSerialNo_c.MaxLength = 4
        Me.tbSerialNo_c.Name = "tbSerialNo_c"
        Me.tbSerialNo_c.Size = New System.Drawing.Size(69, 36)
        Me.tbSerialNo_c.TabIndex = 4
        Me.tbSerialNo_c.Text = "0000"
        '
        'tbSerialNo_b
        '
        Me.tbSerialNo_b.Font = New System.Drawing.Font("Courier New", 19.0!)
        Me.tbSerialNo_b.Location = New System.Drawing.Point(80, 95)
        Me.tbSerialNo_b.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tbSerialNo_b.MaxLength = 9
        Me.tbSerialNo_b.Name = "tbSerialNo_b"
        Me.tbSerialNo_b.Size = New System.Drawing.Size(144, 36)
        Me.tbSerialNo_b.TabIndex = 3
        Me.tbSerialNo_b.Text = "000000000"
        '
        'tbSerialNo_a
        '
        Me.tbSerialNo_a.Font = New System.Drawing.Font("Courier New", 19.0!)
        Me.tbSerialNo_a.Location = New System.Drawing.Point(10, 95)
        Me.tbSerialNo_a.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.tbSerialNo_a.MaxLength = 3
        Me.tbSerialNo_a.Name = "tbSerialNo_a"
        Me.tbSerialNo_a.Size = New System.Drawing.Size(51, 36)
        Me.tbSerialNo_a.TabIndex = 0
        Me.tbSerialNo_a.Text = "000"
        '
        'btnDbgSendSerialno
        '
        Me.btnDbgSendSerialno.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDbgSendSerialno.Location = New System.Drawing.Point(255, 57)
        Me.btnDbgSendSerialno.Name = "btnDbgSendSerialno"
        Me.btnDbgSendSerialno.Size = New System.Drawing.Size(44, 23)
        Me.btnDbgSendSerialno.TabIndex = 1
        Me.btnDbgSendSerialno.Text = "send"
        Me.btnDbgSendSerialno.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold)
        Me.Label20.Location = New System.Drawing.Point(63, 99)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(17, 24)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "-"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(225, 99)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(17, 24)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "-"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = CType(resources.GetObject("PictureBox1.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox1.ErrorImage = Nothing
        Me.PictureBox1.InitialImage = Nothing
        Me.PictureBox1.Location = New System.Drawing.Point(11, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(208, 84)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'btnSynthlutDownload
        '
        Me.btnSynthlutDownload.Enabled = False
        Me.btnSynthlutDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnSynthlutDownload.Location = New System.Drawing.Point(130, 33)
        Me.btnSynthlutDownload.Name = "btnSynthlutDownload"
        Me.btnSynthlutDownload.Size = New System.Drawing.Size(115, 21)
        Me.btnSynthlutDownload.TabIndex = 47
        Me.btnSynthlutDownload.Text = "Synth LUT download"
        Me.btnSynthlutDownload.UseVisualStyleBackColor = True
        '
        'btnCalDownload
        '
        Me.btnCalDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnCalDownload.Location = New System.Drawing.Point(130, 6)
        Me.btnCalDownload.Name = "btnCalDownload"
        Me.btnCalDownload.Size = New System.Drawing.Size(115, 21)
        Me.btnCalDownload.TabIndex = 34
        Me.btnCalDownload.Text = "Cal Table download"
        Me.btnCalDownload.UseVisualStyleBackColor = True
        '
        'cbPollSystErr
        '
        Me.cbPollSystErr.AutoSize = True
        Me.cbPollSystErr.Checked = True
        Me.cbPollSystErr.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPollSystErr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbPollSystErr.Location = New System.Drawing.Point(2, 162)
        Me.cbPollSystErr.Name = "cbPollSystErr"
        Me.cbPollSystErr.Size = New System.Drawing.Size(100, 17)
        Me.cbPollSystErr.TabIndex = 46
        Me.cbPollSystErr.Text = "Poll SYST:ERR"
        Me.cbPollSystErr.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Button2)
        Me.GroupBox13.Controls.Add(Me.Label27)
        Me.GroupBox13.Controls.Add(Me.Label23)
        Me.GroupBox13.Controls.Add(Me.cbEattLineD)
        Me.GroupBox13.Controls.Add(Me.cbEattLineC)
        Me.GroupBox13.Controls.Add(Me.cbEattLineB)
        Me.GroupBox13.Controls.Add(Me.cbEattLineA)
        Me.GroupBox13.Controls.Add(Me.cbEattImm)
        Me.GroupBox13.Controls.Add(Me.cbEattD)
        Me.GroupBox13.Controls.Add(Me.btnEattApply)
        Me.GroupBox13.Controls.Add(Me.cbEattC)
        Me.GroupBox13.Controls.Add(Me.cbEattB)
        Me.GroupBox13.Controls.Add(Me.cbEattA)
        Me.GroupBox13.Location = New System.Drawing.Point(6, 7)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(118, 149)
        Me.GroupBox13.TabIndex = 45
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Ext Att"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button2.Location = New System.Drawing.Point(36, 128)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 21)
        Me.Button2.TabIndex = 54
        Me.Button2.Text = "set"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(53, 21)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(66, 13)
        Me.Label27.TabIndex = 53
        Me.Label27.Text = "Lines PE3/4"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(4, 21)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(40, 13)
        Me.Label23.TabIndex = 49
        Me.Label23.Text = "Stages"
        '
        'cbEattLineD
        '
        Me.cbEattLineD.AutoSize = True
        Me.cbEattLineD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattLineD.Location = New System.Drawing.Point(56, 109)
        Me.cbEattLineD.Name = "cbEattLineD"
        Me.cbEattLineD.Size = New System.Drawing.Size(34, 17)
        Me.cbEattLineD.TabIndex = 52
        Me.cbEattLineD.Text = "D"
        Me.cbEattLineD.UseVisualStyleBackColor = True
        '
        'cbEattLineC
        '
        Me.cbEattLineC.AutoSize = True
        Me.cbEattLineC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattLineC.Location = New System.Drawing.Point(56, 86)
        Me.cbEattLineC.Name = "cbEattLineC"
        Me.cbEattLineC.Size = New System.Drawing.Size(33, 17)
        Me.cbEattLineC.TabIndex = 51
        Me.cbEattLineC.Text = "C"
        Me.cbEattLineC.UseVisualStyleBackColor = True
        '
        'cbEattLineB
        '
        Me.cbEattLineB.AutoSize = True
        Me.cbEattLineB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattLineB.Location = New System.Drawing.Point(56, 63)
        Me.cbEattLineB.Name = "cbEattLineB"
        Me.cbEattLineB.Size = New System.Drawing.Size(33, 17)
        Me.cbEattLineB.TabIndex = 50
        Me.cbEattLineB.Text = "B"
        Me.cbEattLineB.UseVisualStyleBackColor = True
        '
        'cbEattLineA
        '
        Me.cbEattLineA.AutoSize = True
        Me.cbEattLineA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattLineA.Location = New System.Drawing.Point(56, 40)
        Me.cbEattLineA.Name = "cbEattLineA"
        Me.cbEattLineA.Size = New System.Drawing.Size(33, 17)
        Me.cbEattLineA.TabIndex = 49
        Me.cbEattLineA.Text = "A"
        Me.cbEattLineA.UseVisualStyleBackColor = True
        '
        'cbEattImm
        '
        Me.cbEattImm.AutoSize = True
        Me.cbEattImm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattImm.Location = New System.Drawing.Point(72, 131)
        Me.cbEattImm.Name = "cbEattImm"
        Me.cbEattImm.Size = New System.Drawing.Size(97, 17)
        Me.cbEattImm.TabIndex = 48
        Me.cbEattImm.Text = "set immediately"
        Me.cbEattImm.UseVisualStyleBackColor = True
        '
        'cbEattD
        '
        Me.cbEattD.AutoSize = True
        Me.cbEattD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattD.Location = New System.Drawing.Point(7, 109)
        Me.cbEattD.Name = "cbEattD"
        Me.cbEattD.Size = New System.Drawing.Size(34, 17)
        Me.cbEattD.TabIndex = 29
        Me.cbEattD.Text = "D"
        Me.cbEattD.UseVisualStyleBackColor = True
        '
        'btnEattApply
        '
        Me.btnEattApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnEattApply.Location = New System.Drawing.Point(0, 128)
        Me.btnEattApply.Name = "btnEattApply"
        Me.btnEattApply.Size = New System.Drawing.Size(30, 21)
        Me.btnEattApply.TabIndex = 28
        Me.btnEattApply.Text = "set"
        Me.btnEattApply.UseVisualStyleBackColor = True
        '
        'cbEattC
        '
        Me.cbEattC.AutoSize = True
        Me.cbEattC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattC.Location = New System.Drawing.Point(7, 86)
        Me.cbEattC.Name = "cbEattC"
        Me.cbEattC.Size = New System.Drawing.Size(33, 17)
        Me.cbEattC.TabIndex = 2
        Me.cbEattC.Text = "C"
        Me.cbEattC.UseVisualStyleBackColor = True
        '
        'cbEattB
        '
        Me.cbEattB.AutoSize = True
        Me.cbEattB.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattB.Location = New System.Drawing.Point(7, 63)
        Me.cbEattB.Name = "cbEattB"
        Me.cbEattB.Size = New System.Drawing.Size(33, 17)
        Me.cbEattB.TabIndex = 1
        Me.cbEattB.Text = "B"
        Me.cbEattB.UseVisualStyleBackColor = True
        '
        'cbEattA
        '
        Me.cbEattA.AutoSize = True
        Me.cbEattA.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbEattA.Location = New System.Drawing.Point(7, 40)
        Me.cbEattA.Name = "cbEattA"
        Me.cbEattA.Size = New System.Drawing.Size(33, 17)
        Me.cbEattA.TabIndex = 0
        Me.cbEattA.Text = "A"
        Me.cbEattA.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Enabled = False
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button5.Location = New System.Drawing.Point(130, 114)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(115, 21)
        Me.Button5.TabIndex = 44
        Me.Button5.Text = "PM/FM calibration"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'btnPowAlcDebug
        '
        Me.btnPowAlcDebug.BackColor = System.Drawing.Color.LawnGreen
        Me.btnPowAlcDebug.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnPowAlcDebug.Location = New System.Drawing.Point(141, 168)
        Me.btnPowAlcDebug.Name = "btnPowAlcDebug"
        Me.btnPowAlcDebug.Size = New System.Drawing.Size(82, 21)
        Me.btnPowAlcDebug.TabIndex = 43
        Me.btnPowAlcDebug.Text = "ALC"
        Me.btnPowAlcDebug.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.tbPEVersion)
        Me.GroupBox12.Controls.Add(Me.cb20g)
        Me.GroupBox12.Controls.Add(Me.Label17)
        Me.GroupBox12.Controls.Add(Me.cbModelFmPm)
        Me.GroupBox12.Controls.Add(Me.cbModel6G)
        Me.GroupBox12.Controls.Add(Me.cbModelPE)
        Me.GroupBox12.Controls.Add(Me.cbModelAuto)
        Me.GroupBox12.Location = New System.Drawing.Point(251, 44)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(128, 120)
        Me.GroupBox12.TabIndex = 42
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Model Sel"
        '
        'tbPEVersion
        '
        Me.tbPEVersion.Location = New System.Drawing.Point(10, 84)
        Me.tbPEVersion.Name = "tbPEVersion"
        Me.tbPEVersion.Size = New System.Drawing.Size(24, 22)
        Me.tbPEVersion.TabIndex = 49
        Me.tbPEVersion.Text = "0"
        '
        'cb20g
        '
        Me.cb20g.AutoSize = True
        Me.cb20g.Enabled = False
        Me.cb20g.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cb20g.Location = New System.Drawing.Point(8, 43)
        Me.cb20g.Name = "cb20g"
        Me.cb20g.Size = New System.Drawing.Size(46, 17)
        Me.cb20g.TabIndex = 30
        Me.cb20g.Text = "20G"
        Me.cb20g.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(38, 89)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(59, 13)
        Me.Label17.TabIndex = 29
        Me.Label17.Text = "PE Version"
        '
        'cbModelFmPm
        '
        Me.cbModelFmPm.AutoSize = True
        Me.cbModelFmPm.Enabled = False
        Me.cbModelFmPm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbModelFmPm.Location = New System.Drawing.Point(64, 43)
        Me.cbModelFmPm.Name = "cbModelFmPm"
        Me.cbModelFmPm.Size = New System.Drawing.Size(62, 17)
        Me.cbModelFmPm.TabIndex = 27
        Me.cbModelFmPm.Text = "FM/PM"
        Me.cbModelFmPm.UseVisualStyleBackColor = True
        '
        'cbModel6G
        '
        Me.cbModel6G.AutoSize = True
        Me.cbModel6G.Enabled = False
        Me.cbModel6G.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbModel6G.Location = New System.Drawing.Point(64, 24)
        Me.cbModel6G.Name = "cbModel6G"
        Me.cbModel6G.Size = New System.Drawing.Size(50, 17)
        Me.cbModel6G.TabIndex = 1
        Me.cbModel6G.Text = "6010"
        Me.cbModel6G.UseVisualStyleBackColor = True
        '
        'cbModelPE
        '
        Me.cbModelPE.AutoSize = True
        Me.cbModelPE.Enabled = False
        Me.cbModelPE.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbModelPE.Location = New System.Drawing.Point(8, 64)
        Me.cbModelPE.Name = "cbModelPE"
        Me.cbModelPE.Size = New System.Drawing.Size(40, 17)
        Me.cbModelPE.TabIndex = 24
        Me.cbModelPE.Text = "PE"
        Me.cbModelPE.UseVisualStyleBackColor = True
        '
        'cbModelAuto
        '
        Me.cbModelAuto.AutoSize = True
        Me.cbModelAuto.Checked = True
        Me.cbModelAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbModelAuto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbModelAuto.Location = New System.Drawing.Point(8, 24)
        Me.cbModelAuto.Name = "cbModelAuto"
        Me.cbModelAuto.Size = New System.Drawing.Size(48, 17)
        Me.cbModelAuto.TabIndex = 0
        Me.cbModelAuto.Text = "Auto"
        Me.cbModelAuto.UseVisualStyleBackColor = True
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label19)
        Me.GroupBox11.Controls.Add(Me.tbFileTransferFile)
        Me.GroupBox11.Controls.Add(Me.Label18)
        Me.GroupBox11.Controls.Add(Me.tbFileTransferCommand)
        Me.GroupBox11.Controls.Add(Me.btnSendFile)
        Me.GroupBox11.Controls.Add(Me.btnReceiveFile)
        Me.GroupBox11.Location = New System.Drawing.Point(385, 76)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(217, 88)
        Me.GroupBox11.TabIndex = 41
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "File"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(8, 16)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 13)
        Me.Label19.TabIndex = 42
        Me.Label19.Text = "File:"
        '
        'tbFileTransferFile
        '
        Me.tbFileTransferFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbFileTransferFile.Location = New System.Drawing.Point(68, 13)
        Me.tbFileTransferFile.Name = "tbFileTransferFile"
        Me.tbFileTransferFile.Size = New System.Drawing.Size(145, 20)
        Me.tbFileTransferFile.TabIndex = 41
        Me.tbFileTransferFile.Text = "C:\test.txt"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 42)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(57, 13)
        Me.Label18.TabIndex = 40
        Me.Label18.Text = "Command:"
        '
        'tbFileTransferCommand
        '
        Me.tbFileTransferCommand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbFileTransferCommand.Location = New System.Drawing.Point(68, 39)
        Me.tbFileTransferCommand.Name = "tbFileTransferCommand"
        Me.tbFileTransferCommand.Size = New System.Drawing.Size(145, 20)
        Me.tbFileTransferCommand.TabIndex = 24
        Me.tbFileTransferCommand.Text = "MEM:FILE:LIST:READ?"
        '
        'btnSendFile
        '
        Me.btnSendFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnSendFile.Location = New System.Drawing.Point(8, 65)
        Me.btnSendFile.Name = "btnSendFile"
        Me.btnSendFile.Size = New System.Drawing.Size(78, 21)
        Me.btnSendFile.TabIndex = 23
        Me.btnSendFile.Text = "Send File"
        Me.btnSendFile.UseVisualStyleBackColor = True
        '
        'btnReceiveFile
        '
        Me.btnReceiveFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnReceiveFile.Location = New System.Drawing.Point(92, 65)
        Me.btnReceiveFile.Name = "btnReceiveFile"
        Me.btnReceiveFile.Size = New System.Drawing.Size(78, 21)
        Me.btnReceiveFile.TabIndex = 19
        Me.btnReceiveFile.Text = "Receive File"
        Me.btnReceiveFile.UseVisualStyleBackColor = True
        '
        'lblADCVal
        '
        Me.lblADCVal.AutoSize = True
        Me.lblADCVal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblADCVal.Location = New System.Drawing.Point(549, 12)
        Me.lblADCVal.Name = "lblADCVal"
        Me.lblADCVal.Size = New System.Drawing.Size(20, 13)
        Me.lblADCVal.TabIndex = 40
        Me.lblADCVal.Text = "0V"
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.Location = New System.Drawing.Point(403, 12)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(140, 13)
        Me.Label126.TabIndex = 39
        Me.Label126.Text = "Attenuator/Detector voltage"
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(575, 12)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(23, 13)
        Me.Label127.TabIndex = 38
        Me.Label127.Text = "5 V"
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.Location = New System.Drawing.Point(382, 12)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(23, 13)
        Me.Label128.TabIndex = 37
        Me.Label128.Text = "0 V"
        '
        'pbADCVal
        '
        Me.pbADCVal.Location = New System.Drawing.Point(385, 28)
        Me.pbADCVal.MarqueeAnimationSpeed = 0
        Me.pbADCVal.Maximum = 16383
        Me.pbADCVal.Name = "pbADCVal"
        Me.pbADCVal.Size = New System.Drawing.Size(212, 10)
        Me.pbADCVal.Step = 1
        Me.pbADCVal.TabIndex = 36
        '
        'btnFWPackage
        '
        Me.btnFWPackage.Enabled = False
        Me.btnFWPackage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnFWPackage.Location = New System.Drawing.Point(130, 141)
        Me.btnFWPackage.Name = "btnFWPackage"
        Me.btnFWPackage.Size = New System.Drawing.Size(115, 21)
        Me.btnFWPackage.TabIndex = 31
        Me.btnFWPackage.Text = "Create FW Package"
        Me.btnFWPackage.UseVisualStyleBackColor = True
        '
        'btnRcmFwUpload
        '
        Me.btnRcmFwUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnRcmFwUpload.Location = New System.Drawing.Point(130, 87)
        Me.btnRcmFwUpload.Name = "btnRcmFwUpload"
        Me.btnRcmFwUpload.Size = New System.Drawing.Size(115, 21)
        Me.btnRcmFwUpload.TabIndex = 33
        Me.btnRcmFwUpload.Text = "FW upload"
        Me.btnRcmFwUpload.UseVisualStyleBackColor = True
        '
        'btnAvrFwUpload
        '
        Me.btnAvrFwUpload.Enabled = False
        Me.btnAvrFwUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAvrFwUpload.Location = New System.Drawing.Point(130, 60)
        Me.btnAvrFwUpload.Name = "btnAvrFwUpload"
        Me.btnAvrFwUpload.Size = New System.Drawing.Size(115, 21)
        Me.btnAvrFwUpload.TabIndex = 32
        Me.btnAvrFwUpload.Text = "AVR FW upload"
        Me.btnAvrFwUpload.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Button8)
        Me.GroupBox8.Controls.Add(Me.Label129)
        Me.GroupBox8.Controls.Add(Me.Button9)
        Me.GroupBox8.Controls.Add(Me.btnDebugSendCmd)
        Me.GroupBox8.Controls.Add(Me.TextBox8)
        Me.GroupBox8.Controls.Add(Me.btnPolldis)
        Me.GroupBox8.Controls.Add(Me.Label130)
        Me.GroupBox8.Controls.Add(Me.TextBox9)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 185)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(221, 126)
        Me.GroupBox8.TabIndex = 30
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Direct Communication"
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button8.Location = New System.Drawing.Point(102, 20)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(69, 21)
        Me.Button8.TabIndex = 30
        Me.Button8.Text = "debug"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(3, 86)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(91, 13)
        Me.Label129.TabIndex = 19
        Me.Label129.Text = "Command to AVR"
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Button9.Location = New System.Drawing.Point(177, 103)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(38, 21)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = "send"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'btnDebugSendCmd
        '
        Me.btnDebugSendCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDebugSendCmd.Location = New System.Drawing.Point(177, 62)
        Me.btnDebugSendCmd.Name = "btnDebugSendCmd"
        Me.btnDebugSendCmd.Size = New System.Drawing.Size(38, 21)
        Me.btnDebugSendCmd.TabIndex = 0
        Me.btnDebugSendCmd.Text = "send"
        Me.btnDebugSendCmd.UseVisualStyleBackColor = True
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(6, 102)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(165, 22)
        Me.TextBox8.TabIndex = 0
        '
        'btnPolldis
        '
        Me.btnPolldis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnPolldis.Location = New System.Drawing.Point(6, 21)
        Me.btnPolldis.Name = "btnPolldis"
        Me.btnPolldis.Size = New System.Drawing.Size(90, 21)
        Me.btnPolldis.TabIndex = 11
        Me.btnPolldis.Text = "disable Polling"
        Me.btnPolldis.UseVisualStyleBackColor = True
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.Location = New System.Drawing.Point(3, 45)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(80, 13)
        Me.Label130.TabIndex = 7
        Me.Label130.Text = "SCPI command"
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(7, 61)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(164, 22)
        Me.TextBox9.TabIndex = 4
        '
        'tbXDebug2
        '
        Me.tbXDebug2.Controls.Add(Me.brnResumePolling)
        Me.tbXDebug2.Controls.Add(Me.gbDIO)
        Me.tbXDebug2.Controls.Add(Me.Label34)
        Me.tbXDebug2.Controls.Add(Me.lblBatteryVoltage)
        Me.tbXDebug2.Controls.Add(Me.pbBattery)
        Me.tbXDebug2.Location = New System.Drawing.Point(4, 25)
        Me.tbXDebug2.Name = "tbXDebug2"
        Me.tbXDebug2.Size = New System.Drawing.Size(612, 315)
        Me.tbXDebug2.TabIndex = 3
        Me.tbXDebug2.Text = "DEBUG2"
        Me.tbXDebug2.UseVisualStyleBackColor = True
        '
        'brnResumePolling
        '
        Me.brnResumePolling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.brnResumePolling.Location = New System.Drawing.Point(269, 12)
        Me.brnResumePolling.Name = "brnResumePolling"
        Me.brnResumePolling.Size = New System.Drawing.Size(108, 23)
        Me.brnResumePolling.TabIndex = 43
        Me.brnResumePolling.Text = "disable Polling"
        Me.brnResumePolling.UseVisualStyleBackColor = True
        '
        'gbDIO
        '
        Me.gbDIO.Controls.Add(Me.tbAnswer)
        Me.gbDIO.Controls.Add(Me.btnQuery)
        Me.gbDIO.Controls.Add(Me.btnRead)
        Me.gbDIO.Controls.Add(Me.btnSend)
        Me.gbDIO.Controls.Add(Me.tbCommand)
        Me.gbDIO.Controls.Add(Me.lblCommand)
        Me.gbDIO.Location = New System.Drawing.Point(19, 60)
        Me.gbDIO.Name = "gbDIO"
        Me.gbDIO.Size = New System.Drawing.Size(358, 231)
        Me.gbDIO.TabIndex = 42
        Me.gbDIO.TabStop = False
        Me.gbDIO.Text = "Interactive IO"
        '
        'tbAnswer
        '
        Me.tbAnswer.Location = New System.Drawing.Point(19, 105)
        Me.tbAnswer.Multiline = True
        Me.tbAnswer.Name = "tbAnswer"
        Me.tbAnswer.Size = New System.Drawing.Size(305, 114)
        Me.tbAnswer.TabIndex = 5
        '
        'btnQuery
        '
        Me.btnQuery.Location = New System.Drawing.Point(250, 70)
        Me.btnQuery.Name = "btnQuery"
        Me.btnQuery.Size = New System.Drawing.Size(75, 23)
        Me.btnQuery.TabIndex = 4
        Me.btnQuery.Text = "Query"
        Me.btnQuery.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Location = New System.Drawing.Point(131, 70)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(75, 23)
        Me.btnRead.TabIndex = 3
        Me.btnRead.Text = "Read"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnSend
        '
        Me.btnSend.Location = New System.Drawing.Point(20, 70)
        Me.btnSend.Name = "btnSend"
        Me.btnSend.Size = New System.Drawing.Size(75, 23)
        Me.btnSend.TabIndex = 2
        Me.btnSend.Text = "Send"
        Me.btnSend.UseVisualStyleBackColor = True
        '
        'tbCommand
        '
        Me.tbCommand.Location = New System.Drawing.Point(120, 28)
        Me.tbCommand.Name = "tbCommand"
        Me.tbCommand.Size = New System.Drawing.Size(205, 22)
        Me.tbCommand.TabIndex = 1
        '
        'lblCommand
        '
        Me.lblCommand.AutoSize = True
        Me.lblCommand.Location = New System.Drawing.Point(17, 28)
        Me.lblCommand.Name = "lblCommand"
        Me.lblCommand.Size = New System.Drawing.Size(77, 16)
        Me.lblCommand.TabIndex = 0
        Me.lblCommand.Text = "Command"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(4, 9)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(82, 13)
        Me.Label34.TabIndex = 41
        Me.Label34.Text = "Battery Voltage:"
        '
        'lblBatteryVoltage
        '
        Me.lblBatteryVoltage.AutoSize = True
        Me.lblBatteryVoltage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatteryVoltage.Location = New System.Drawing.Point(87, 9)
        Me.lblBatteryVoltage.Name = "lblBatteryVoltage"
        Me.lblBatteryVoltage.Size = New System.Drawing.Size(44, 13)
        Me.lblBatteryVoltage.TabIndex = 40
        Me.lblBatteryVoltage.Text = "0.000 V"
        '
        'pbBattery
        '
        Me.pbBattery.Location = New System.Drawing.Point(7, 25)
        Me.pbBattery.MarqueeAnimationSpeed = 0
        Me.pbBattery.Maximum = 1000000
        Me.pbBattery.Name = "pbBattery"
        Me.pbBattery.Size = New System.Drawing.Size(212, 10)
        Me.pbBattery.Step = 1
        Me.pbBattery.TabIndex = 37
        '
        'pbaplogo
        '
        Me.pbaplogo.BackgroundImage = CType(resources.GetObject("pbaplogo.BackgroundImage"), System.Drawing.Image)
        Me.pbaplogo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbaplogo.ErrorImage = Nothing
        Me.pbaplogo.InitialImage = Nothing
        Me.pbaplogo.Location = New System.Drawing.Point(12, 3)
        Me.pbaplogo.Name = "pbaplogo"
        Me.pbaplogo.Size = New System.Drawing.Size(49, 32)
        Me.pbaplogo.TabIndex = 22
        Me.pbaplogo.TabStop = False
        '
        'Standard
        '
        Me.Standard.Dock = System.Windows.Forms.DockStyle.None
        Me.Standard.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Toolexit, Me.toolconnect, Me.toolsave, Me.toolnetconf, Me.resettool, Me.restarttool, Me.AutoUpdateButton})
        Me.Standard.Location = New System.Drawing.Point(3, 0)
        Me.Standard.Name = "Standard"
        Me.Standard.Size = New System.Drawing.Size(327, 25)
        Me.Standard.TabIndex = 70
        '
        'Toolexit
        '
        Me.Toolexit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.Toolexit.Image = CType(resources.GetObject("Toolexit.Image"), System.Drawing.Image)
        Me.Toolexit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.Toolexit.Name = "Toolexit"
        Me.Toolexit.Size = New System.Drawing.Size(23, 22)
        Me.Toolexit.Text = "Exit"
        '
        'toolconnect
        '
        Me.toolconnect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolconnect.Image = CType(resources.GetObject("toolconnect.Image"), System.Drawing.Image)
        Me.toolconnect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolconnect.Name = "toolconnect"
        Me.toolconnect.Size = New System.Drawing.Size(23, 22)
        Me.toolconnect.Text = "Connect"
        '
        'toolsave
        '
        Me.toolsave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolsave.Image = CType(resources.GetObject("toolsave.Image"), System.Drawing.Image)
        Me.toolsave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolsave.Name = "toolsave"
        Me.toolsave.Size = New System.Drawing.Size(23, 22)
        Me.toolsave.Text = "Save current settings as default settings"
        '
        'toolnetconf
        '
        Me.toolnetconf.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.toolnetconf.Image = CType(resources.GetObject("toolnetconf.Image"), System.Drawing.Image)
        Me.toolnetconf.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.toolnetconf.Name = "toolnetconf"
        Me.toolnetconf.Size = New System.Drawing.Size(23, 22)
        Me.toolnetconf.Text = "Network Configuration"
        '
        'resettool
        '
        Me.resettool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.resettool.Image = CType(resources.GetObject("resettool.Image"), System.Drawing.Image)
        Me.resettool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.resettool.Name = "resettool"
        Me.resettool.Size = New System.Drawing.Size(23, 22)
        Me.resettool.Text = "Reset System"
        '
        'restarttool
        '
        Me.restarttool.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.restarttool.Image = CType(resources.GetObject("restarttool.Image"), System.Drawing.Image)
        Me.restarttool.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.restarttool.Name = "restarttool"
        Me.restarttool.Size = New System.Drawing.Size(23, 22)
        Me.restarttool.Text = "Restart Controller"
        '
        'AutoUpdateButton
        '
        Me.AutoUpdateButton.BackColor = System.Drawing.Color.Orange
        Me.AutoUpdateButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.AutoUpdateButton.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.AutoUpdateButton.Image = CType(resources.GetObject("AutoUpdateButton.Image"), System.Drawing.Image)
        Me.AutoUpdateButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.AutoUpdateButton.Name = "AutoUpdateButton"
        Me.AutoUpdateButton.Size = New System.Drawing.Size(177, 22)
        Me.AutoUpdateButton.Text = "Update available - click here! "
        '
        'ToolTip1
        '
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "SIGNAL GENERATOR GUI Help:"
        '
        'btnreset
        '
        Me.btnreset.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnreset.Location = New System.Drawing.Point(13, 30)
        Me.btnreset.Name = "btnreset"
        Me.btnreset.Size = New System.Drawing.Size(108, 24)
        Me.btnreset.TabIndex = 9
        Me.btnreset.Text = "R&eset System"
        Me.ToolTip1.SetToolTip(Me.btnreset, "Reset the SIGNAL GENERATOR System.")
        Me.btnreset.UseVisualStyleBackColor = True
        '
        'btnrestart
        '
        Me.btnrestart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrestart.Location = New System.Drawing.Point(13, 60)
        Me.btnrestart.Name = "btnrestart"
        Me.btnrestart.Size = New System.Drawing.Size(108, 24)
        Me.btnrestart.TabIndex = 11
        Me.btnrestart.Text = "Res&tart Controller"
        Me.ToolTip1.SetToolTip(Me.btnrestart, "Restart the SIGNAL GENERATOR Controller completely.")
        Me.btnrestart.UseVisualStyleBackColor = True
        '
        'btnadread
        '
        Me.btnadread.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnadread.Location = New System.Drawing.Point(13, 90)
        Me.btnadread.Name = "btnadread"
        Me.btnadread.Size = New System.Drawing.Size(108, 24)
        Me.btnadread.TabIndex = 10
        Me.btnadread.Text = "&ADRead"
        Me.ToolTip1.SetToolTip(Me.btnadread, "Reads AD value.")
        Me.btnadread.UseVisualStyleBackColor = True
        '
        'btnddswrite
        '
        Me.btnddswrite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnddswrite.Location = New System.Drawing.Point(13, 120)
        Me.btnddswrite.Name = "btnddswrite"
        Me.btnddswrite.Size = New System.Drawing.Size(108, 24)
        Me.btnddswrite.TabIndex = 12
        Me.btnddswrite.Text = "DDS &write"
        Me.ToolTip1.SetToolTip(Me.btnddswrite, "Writes different DDS registers.")
        Me.btnddswrite.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(127, 90)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(137, 24)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Read Au&tocalibration"
        Me.ToolTip1.SetToolTip(Me.Button1, "Starts autocalibration.")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'HelpProvider1
        '
        Me.HelpProvider1.HelpNamespace = "http://www.alrolor.com/index.php?option=com_jdownloads&Itemid=132&view=viewcatego" & _
            "ry&catid=27&lang=en"
        '
        'sfdconfig
        '
        Me.sfdconfig.DefaultExt = "gds"
        Me.sfdconfig.Filter = "GDS files|*.gds|All files|*.*"
        '
        'opfconfig
        '
        Me.opfconfig.DefaultExt = "pcr"
        Me.opfconfig.Filter = "GDS files|*.gds|All files|*.*"
        '
        'opftable
        '
        Me.opftable.DefaultExt = "csv"
        Me.opftable.Filter = "CSV files|*.csv|Text files|*.txt|All files|*.*"
        '
        'opffirmware
        '
        Me.opffirmware.Filter = "FIR files|*.fir"
        '
        'RadioButton11
        '
        Me.RadioButton11.AutoSize = True
        Me.RadioButton11.Location = New System.Drawing.Point(91, 13)
        Me.RadioButton11.Name = "RadioButton11"
        Me.RadioButton11.Size = New System.Drawing.Size(52, 17)
        Me.RadioButton11.TabIndex = 12
        Me.RadioButton11.TabStop = True
        Me.RadioButton11.Text = "Table"
        Me.RadioButton11.UseVisualStyleBackColor = True
        '
        'RadioButton12
        '
        Me.RadioButton12.AutoSize = True
        Me.RadioButton12.Checked = True
        Me.RadioButton12.Location = New System.Drawing.Point(7, 13)
        Me.RadioButton12.Name = "RadioButton12"
        Me.RadioButton12.Size = New System.Drawing.Size(54, 17)
        Me.RadioButton12.TabIndex = 9
        Me.RadioButton12.TabStop = True
        Me.RadioButton12.Text = "Linear"
        Me.RadioButton12.UseVisualStyleBackColor = True
        '
        'txtserialsend
        '
        Me.txtserialsend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.txtserialsend.Location = New System.Drawing.Point(13, 163)
        Me.txtserialsend.Name = "txtserialsend"
        Me.txtserialsend.Size = New System.Drawing.Size(182, 20)
        Me.txtserialsend.TabIndex = 13
        '
        'lblserialsend
        '
        Me.lblserialsend.AutoSize = True
        Me.lblserialsend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblserialsend.Location = New System.Drawing.Point(10, 147)
        Me.lblserialsend.Name = "lblserialsend"
        Me.lblserialsend.Size = New System.Drawing.Size(74, 13)
        Me.lblserialsend.TabIndex = 14
        '
        'btnserialsend
        '
        Me.btnserialsend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnserialsend.Location = New System.Drawing.Point(201, 163)
        Me.btnserialsend.Name = "btnserialsend"
        Me.btnserialsend.Size = New System.Drawing.Size(54, 20)
        Me.btnserialsend.TabIndex = 15
        Me.btnserialsend.Text = "send"
        Me.btnserialsend.UseVisualStyleBackColor = True
        '
        'ImageList1
        '
        Me.ImageList1.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.ImageList1.ImageSize = New System.Drawing.Size(16, 16)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(33, 62)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(59, 13)
        Me.Label37.TabIndex = 29
        Me.Label37.Text = "PE Version"
        '
        'cbModelLFO
        '
        Me.cbModelLFO.AutoSize = True
        Me.cbModelLFO.Enabled = False
        Me.cbModelLFO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbModelLFO.Location = New System.Drawing.Point(64, 40)
        Me.cbModelLFO.Name = "cbModelLFO"
        Me.cbModelLFO.Size = New System.Drawing.Size(46, 17)
        Me.cbModelLFO.TabIndex = 26
        Me.cbModelLFO.Text = "LFO"
        Me.cbModelLFO.UseVisualStyleBackColor = True
        '
        'cbModelALC
        '
        Me.cbModelALC.AutoSize = True
        Me.cbModelALC.Enabled = False
        Me.cbModelALC.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbModelALC.Location = New System.Drawing.Point(120, 24)
        Me.cbModelALC.Name = "cbModelALC"
        Me.cbModelALC.Size = New System.Drawing.Size(46, 17)
        Me.cbModelALC.TabIndex = 2
        Me.cbModelALC.Text = "ALC"
        Me.cbModelALC.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label22.Location = New System.Drawing.Point(0, 44)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 22
        Me.Label22.Text = "Path:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label21.Location = New System.Drawing.Point(0, 18)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(25, 13)
        Me.Label21.TabIndex = 21
        Me.Label21.Text = "SN:"
        '
        'tbFWSerialNo
        '
        Me.tbFWSerialNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbFWSerialNo.Location = New System.Drawing.Point(36, 15)
        Me.tbFWSerialNo.MaxLength = 14
        Me.tbFWSerialNo.Name = "tbFWSerialNo"
        Me.tbFWSerialNo.Size = New System.Drawing.Size(91, 20)
        Me.tbFWSerialNo.TabIndex = 20
        Me.tbFWSerialNo.Text = "00000000000000"
        '
        'btnFWGetFile
        '
        Me.btnFWGetFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnFWGetFile.Location = New System.Drawing.Point(133, 15)
        Me.btnFWGetFile.Name = "btnFWGetFile"
        Me.btnFWGetFile.Size = New System.Drawing.Size(78, 21)
        Me.btnFWGetFile.TabIndex = 19
        Me.btnFWGetFile.Text = "get FW file"
        Me.btnFWGetFile.UseVisualStyleBackColor = True
        '
        'tbFWPath
        '
        Me.tbFWPath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbFWPath.Location = New System.Drawing.Point(36, 41)
        Me.tbFWPath.Name = "tbFWPath"
        Me.tbFWPath.Size = New System.Drawing.Size(175, 20)
        Me.tbFWPath.TabIndex = 18
        Me.tbFWPath.Text = "Z:\Projects\APSIN3000\Software\Sine_Source_BETA\fw"
        '
        'btnSerialNo
        '
        Me.btnSerialNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnSerialNo.Location = New System.Drawing.Point(160, 49)
        Me.btnSerialNo.Name = "btnSerialNo"
    End Sub

End Class

Imports APINDEV.apinet
Imports apcontrol

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElbeNo))
        '
        'rbLocFlag
        '
        Me.rbLocFlag.Size = New System.Drawing.Size(45, 17)
        Me.rbLocFlag.TabIndex = 125
        Me.rbLocFlag.Text = "Flag"
        Me.rbLocFlag.UseVisualStyleBackColor = True
        '
        'rbLocRight
        '
        Me.rbLocRight.AutoSize = True
        Me.rbLocRight.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLocRight.Location = New System.Drawing.Point(94, 73)
        Me.rbLocRight.Name = "rbLocRight"
        Me.rbLocRight.Size = New System.Drawing.Size(66, 17)
        Me.rbLocRight.TabIndex = 124
        Me.rbLocRight.Text = "Fly Right"
        Me.rbLocRight.UseVisualStyleBackColor = True
        '
        'rbLocLeft
        '
        Me.rbLocLeft.AutoSize = True
        Me.rbLocLeft.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLocLeft.Location = New System.Drawing.Point(94, 50)
        Me.rbLocLeft.Name = "rbLocLeft"
        Me.rbLocLeft.Size = New System.Drawing.Size(59, 17)
        Me.rbLocLeft.TabIndex = 123
        Me.rbLocLeft.Text = "Fly Left"
        Me.rbLocLeft.UseVisualStyleBackColor = True
        '
        'rbLocMan
        '
        Me.rbLocMan.AutoSize = True
        Me.rbLocMan.Checked = True
        Me.rbLocMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLocMan.Location = New System.Drawing.Point(21, 28)
        Me.rbLocMan.Name = "rbLocMan"
        Me.rbLocMan.Size = New System.Drawing.Size(60, 17)
        Me.rbLocMan.TabIndex = 122
        Me.rbLocMan.TabStop = True
        Me.rbLocMan.Text = "Manual"
        Me.rbLocMan.UseVisualStyleBackColor = True
        '
        'rbLocCenterline
        '
        Me.rbLocCenterline.AutoSize = True
        Me.rbLocCenterline.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLocCenterline.Location = New System.Drawing.Point(94, 27)
        Me.rbLocCenterline.Name = "rbLocCenterline"
        Me.rbLocCenterline.Size = New System.Drawing.Size(72, 17)
        Me.rbLocCenterline.TabIndex = 121
        Me.rbLocCenterline.Text = "Centerline"
        Me.rbLocCenterline.UseVisualStyleBackColor = True
        '
        'ILSstart
        '
        Me.ILSstart.BackColor = System.Drawing.Color.OrangeRed
        Me.ILSstart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.ILSstart.Location = New System.Drawing.Point(386, 250)
        Me.ILSstart.Name = "ILSstart"
        Me.ILSstart.Size = New System.Drawing.Size(76, 42)
        Me.ILSstart.TabIndex = 131
        Me.ILSstart.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.ILSstart, "Perform ILS  test")
        Me.ILSstart.UseVisualStyleBackColor = False
        '
        'GroupBox19
        '
        Me.GroupBox19.Controls.Add(Me.rbGsFlag)
        Me.GroupBox19.Controls.Add(Me.rbGsDown)
        Me.GroupBox19.Controls.Add(Me.rbGsUp)
        Me.GroupBox19.Controls.Add(Me.rbGsMan)
        Me.GroupBox19.Controls.Add(Me.rbGsAngle)
        Me.GroupBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox19.Location = New System.Drawing.Point(223, 10)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(172, 118)
        Me.GroupBox19.TabIndex = 130
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "GlidePath Settings"
        '
        'rbGsFlag
        '
        Me.rbGsFlag.AutoSize = True
        Me.rbGsFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGsFlag.Location = New System.Drawing.Point(96, 96)
        Me.rbGsFlag.Name = "rbGsFlag"
        Me.rbGsFlag.Size = New System.Drawing.Size(45, 17)
        Me.rbGsFlag.TabIndex = 125
        Me.rbGsFlag.Text = "Flag"
        Me.rbGsFlag.UseVisualStyleBackColor = True
        '
        'rbGsDown
        '
        Me.rbGsDown.AutoSize = True
        Me.rbGsDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGsDown.Location = New System.Drawing.Point(96, 73)
        Me.rbGsDown.Name = "rbGsDown"
        Me.rbGsDown.Size = New System.Drawing.Size(69, 17)
        Me.rbGsDown.TabIndex = 124
        Me.rbGsDown.Text = "Fly Down"
        Me.rbGsDown.UseVisualStyleBackColor = True
        '
        'rbGsUp
        '
        Me.rbGsUp.AutoSize = True
        Me.rbGsUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGsUp.Location = New System.Drawing.Point(96, 50)
        Me.rbGsUp.Name = "rbGsUp"
        Me.rbGsUp.Size = New System.Drawing.Size(55, 17)
        Me.rbGsUp.TabIndex = 123
        Me.rbGsUp.Text = "Fly Up"
        Me.rbGsUp.UseVisualStyleBackColor = True
        '
        'rbGsMan
        '
        Me.rbGsMan.AutoSize = True
        Me.rbGsMan.Checked = True
        Me.rbGsMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGsMan.Location = New System.Drawing.Point(20, 28)
        Me.rbGsMan.Name = "rbGsMan"
        Me.rbGsMan.Size = New System.Drawing.Size(60, 17)
        Me.rbGsMan.TabIndex = 122
        Me.rbGsMan.TabStop = True
        Me.rbGsMan.Text = "Manual"
        Me.rbGsMan.UseVisualStyleBackColor = True
        '
        'rbGsAngle
        '
        Me.rbGsAngle.AutoSize = True
        Me.rbGsAngle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbGsAngle.Location = New System.Drawing.Point(96, 27)
        Me.rbGsAngle.Name = "rbGsAngle"
        Me.rbGsAngle.Size = New System.Drawing.Size(52, 17)
        Me.rbGsAngle.TabIndex = 121
        Me.rbGsAngle.Text = "Angle"
        Me.rbGsAngle.UseVisualStyleBackColor = True
        '
        'tbreference
        '
        Me.tbreference.BackColor = System.Drawing.Color.Transparent
        Me.tbreference.Controls.Add(Me.gpRefOutp2)
        Me.tbreference.Controls.Add(Me.gpRefSel2)
        Me.tbreference.Controls.Add(Me.panelRef2)
        Me.tbreference.Controls.Add(Me.panelRef)
        Me.tbreference.Controls.Add(Me.gpRefOutp)
        Me.tbreference.Controls.Add(Me.gpRefSel)
        Me.tbreference.Location = New System.Drawing.Point(4, 25)
        Me.tbreference.Name = "tbreference"
        Me.tbreference.Padding = New System.Windows.Forms.Padding(3)
        Me.tbreference.Size = New System.Drawing.Size(667, 340)
        Me.tbreference.TabIndex = 2
        Me.tbreference.Text = "REFERENCE"
        Me.tbreference.UseVisualStyleBackColor = True
        '
        'gpRefOutp2
        '
        Me.gpRefOutp2.Controls.Add(Me.rbRefOutp1002)
        Me.gpRefOutp2.Controls.Add(Me.rbRefOutp102)
        Me.gpRefOutp2.Controls.Add(Me.rbRefOutpDis2)
        Me.gpRefOutp2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpRefOutp2.Location = New System.Drawing.Point(212, 6)
        Me.gpRefOutp2.Name = "gpRefOutp2"
        Me.gpRefOutp2.Size = New System.Drawing.Size(200, 86)
        Me.gpRefOutp2.TabIndex = 6
        Me.gpRefOutp2.TabStop = False
        Me.gpRefOutp2.Text = "Enable Reference Output 2"
        '
        'rbRefOutp1002
        '
        Me.rbRefOutp1002.AutoSize = True
        Me.rbRefOutp1002.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefOutp1002.Location = New System.Drawing.Point(109, 45)
        Me.rbRefOutp1002.Name = "rbRefOutp1002"
        Me.rbRefOutp1002.Size = New System.Drawing.Size(75, 19)
        Me.rbRefOutp1002.TabIndex = 3
        Me.rbRefOutp1002.TabStop = True
        Me.rbRefOutp1002.Text = "100 MHz"
        Me.rbRefOutp1002.UseVisualStyleBackColor = True
        '
        'rbRefOutp102
        '
        Me.rbRefOutp102.AutoSize = True
        Me.rbRefOutp102.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefOutp102.Location = New System.Drawing.Point(109, 20)
        Me.rbRefOutp102.Name = "rbRefOutp102"
        Me.rbRefOutp102.Size = New System.Drawing.Size(68, 19)
        Me.rbRefOutp102.TabIndex = 2
        Me.rbRefOutp102.TabStop = True
        Me.rbRefOutp102.Text = "10 MHz"
        Me.rbRefOutp102.UseVisualStyleBackColor = True
        '
        'rbRefOutpDis2
        '
        Me.rbRefOutpDis2.AutoSize = True
        Me.rbRefOutpDis2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefOutpDis2.Location = New System.Drawing.Point(6, 20)
        Me.rbRefOutpDis2.Name = "rbRefOutpDis2"
        Me.rbRefOutpDis2.Size = New System.Drawing.Size(74, 19)
        Me.rbRefOutpDis2.TabIndex = 1
        Me.rbRefOutpDis2.TabStop = True
        Me.rbRefOutpDis2.Text = "Disabled"
        Me.rbRefOutpDis2.UseVisualStyleBackColor = True
        '
        'gpRefSel2
        '
        Me.gpRefSel2.Controls.Add(Me.rbRefSlave2)
        Me.gpRefSel2.Controls.Add(Me.rbRefExt2)
        Me.gpRefSel2.Controls.Add(Me.rbRefInt2)
        Me.gpRefSel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpRefSel2.Location = New System.Drawing.Point(494, 212)
        Me.gpRefSel2.Name = "gpRefSel2"
        Me.gpRefSel2.Size = New System.Drawing.Size(143, 108)
        Me.gpRefSel2.TabIndex = 5
        Me.gpRefSel2.TabStop = False
        Me.gpRefSel2.Text = "Select Reference 2"
        '
        'rbRefSlave2
        '
        Me.rbRefSlave2.AutoSize = True
        Me.rbRefSlave2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefSlave2.Location = New System.Drawing.Point(16, 72)
        Me.rbRefSlave2.Name = "rbRefSlave2"
        Me.rbRefSlave2.Size = New System.Drawing.Size(123, 19)
        Me.rbRefSlave2.TabIndex = 2
        Me.rbRefSlave2.TabStop = True
        Me.rbRefSlave2.Text = "External 100 MHz"
        Me.rbRefSlave2.UseVisualStyleBackColor = True
        '
        'rbRefExt2
        '
        Me.rbRefExt2.AutoSize = True
        Me.rbRefExt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefExt2.Location = New System.Drawing.Point(16, 47)
        Me.rbRefExt2.Name = "rbRefExt2"
        Me.rbRefExt2.Size = New System.Drawing.Size(70, 19)
        Me.rbRefExt2.TabIndex = 1
        Me.rbRefExt2.TabStop = True
        Me.rbRefExt2.Text = "External"
        Me.rbRefExt2.UseVisualStyleBackColor = True
        '
        'rbRefInt2
        '
        Me.rbRefInt2.AutoSize = True
        Me.rbRefInt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefInt2.Location = New System.Drawing.Point(16, 22)
        Me.rbRefInt2.Name = "rbRefInt2"
        Me.rbRefInt2.Size = New System.Drawing.Size(66, 19)
        Me.rbRefInt2.TabIndex = 0
        Me.rbRefInt2.TabStop = True
        Me.rbRefInt2.Text = "Internal"
        Me.rbRefInt2.UseVisualStyleBackColor = True
        '
        'panelRef2
        '
        Me.panelRef2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelRef2.Controls.Add(Me.extRefLabel2)
        Me.panelRef2.Controls.Add(Me.apfref2)
        Me.panelRef2.Controls.Add(Me.lbllock2)
        Me.panelRef2.Controls.Add(Me.pblock2)
        Me.panelRef2.Location = New System.Drawing.Point(6, 212)
        Me.panelRef2.Name = "panelRef2"
        Me.panelRef2.Size = New System.Drawing.Size(480, 108)
        Me.panelRef2.TabIndex = 7
        '
        'extRefLabel2
        '
        Me.extRefLabel2.AutoSize = True
        Me.extRefLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extRefLabel2.Location = New System.Drawing.Point(3, 0)
        Me.extRefLabel2.Name = "extRefLabel2"
        Me.extRefLabel2.Size = New System.Drawing.Size(107, 13)
        Me.extRefLabel2.TabIndex = 6
        Me.extRefLabel2.Text = "External Reference 2"
        '
        'apfref2
        '
        Me.apfref2.DigitsFrac = 6
        Me.apfref2.DigitsInt = 3
        Me.apfref2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apfref2.Location = New System.Drawing.Point(6, 16)
        Me.apfref2.MaxVal = 999.0R
        Me.apfref2.MinStep = 0R
        Me.apfref2.MinVal = 1.0E-06R
        Me.apfref2.Name = "apfref2"
        Me.apfref2.ShowUnit = True
        Me.apfref2.Size = New System.Drawing.Size(297, 82)
        Me.apfref2.TabIndex = 5
        Me.apfref2.UnitLabel = "MHz"
        '
        'lbllock2
        '
        Me.lbllock2.AutoSize = True
        Me.lbllock2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lbllock2.Location = New System.Drawing.Point(358, 16)
        Me.lbllock2.Name = "lbllock2"
        Me.lbllock2.Size = New System.Drawing.Size(63, 13)
        Me.lbllock2.TabIndex = 4
        Me.lbllock2.Text = "Not Locked"
        '
        'pblock2
        '
        Me.pblock2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pblock2.Image = CType(resources.GetObject("pblock2.Image"), System.Drawing.Image)
        Me.pblock2.Location = New System.Drawing.Point(427, 16)
        Me.pblock2.Name = "pblock2"
        Me.pblock2.Size = New System.Drawing.Size(34, 25)
        Me.pblock2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pblock2.TabIndex = 3
        Me.pblock2.TabStop = False
        '
        'panelRef
        '
        Me.panelRef.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.panelRef.Controls.Add(Me.extRefLabel)
        Me.panelRef.Controls.Add(Me.apfref)
        Me.panelRef.Controls.Add(Me.lbllock)
        Me.panelRef.Controls.Add(Me.pblock)
        Me.panelRef.Location = New System.Drawing.Point(6, 98)
        Me.panelRef.Name = "panelRef"
        Me.panelRef.Size = New System.Drawing.Size(480, 108)
        Me.panelRef.TabIndex = 6
        '
        'extRefLabel
        '
        Me.extRefLabel.AutoSize = True
        Me.extRefLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.extRefLabel.Location = New System.Drawing.Point(3, 0)
        Me.extRefLabel.Name = "extRefLabel"
        Me.extRefLabel.Size = New System.Drawing.Size(98, 13)
        Me.extRefLabel.TabIndex = 6
        Me.extRefLabel.Text = "External Reference"
        '
        'apfref
        '
        Me.apfref.DigitsFrac = 6
        Me.apfref.DigitsInt = 3
        Me.apfref.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apfref.Location = New System.Drawing.Point(6, 16)
        Me.apfref.MaxVal = 999.0R
        Me.apfref.MinStep = 0R
        Me.apfref.MinVal = 1.0E-06R
        Me.apfref.Name = "apfref"
        Me.apfref.ShowUnit = True
        Me.apfref.Size = New System.Drawing.Size(297, 82)
        Me.apfref.TabIndex = 5
        Me.apfref.UnitLabel = "MHz"
        '
        'lbllock
        '
        Me.lbllock.AutoSize = True
        Me.lbllock.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lbllock.Location = New System.Drawing.Point(358, 16)
        Me.lbllock.Name = "lbllock"
        Me.lbllock.Size = New System.Drawing.Size(63, 13)
        Me.lbllock.TabIndex = 4
        Me.lbllock.Text = "Not Locked"
        '
        'pblock
        '
        Me.pblock.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pblock.Image = CType(resources.GetObject("pblock.Image"), System.Drawing.Image)
        Me.pblock.Location = New System.Drawing.Point(427, 16)
        Me.pblock.Name = "pblock"
        Me.pblock.Size = New System.Drawing.Size(34, 25)
        Me.pblock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pblock.TabIndex = 3
        Me.pblock.TabStop = False
        '
        'gpRefOutp
        '
        Me.gpRefOutp.Controls.Add(Me.rbRefOutp100)
        Me.gpRefOutp.Controls.Add(Me.rbRefOutp10)
        Me.gpRefOutp.Controls.Add(Me.rbRefOutpDis)
        Me.gpRefOutp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpRefOutp.Location = New System.Drawing.Point(6, 6)
        Me.gpRefOutp.Name = "gpRefOutp"
        Me.gpRefOutp.Size = New System.Drawing.Size(200, 86)
        Me.gpRefOutp.TabIndex = 5
        Me.gpRefOutp.TabStop = False
        Me.gpRefOutp.Text = "Enable Reference Output"
        '
        'rbRefOutp100
        '
        Me.rbRefOutp100.AutoSize = True
        Me.rbRefOutp100.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefOutp100.Location = New System.Drawing.Point(109, 45)
        Me.rbRefOutp100.Name = "rbRefOutp100"
        Me.rbRefOutp100.Size = New System.Drawing.Size(75, 19)
        Me.rbRefOutp100.TabIndex = 3
        Me.rbRefOutp100.TabStop = True
        Me.rbRefOutp100.Text = "100 MHz"
        Me.rbRefOutp100.UseVisualStyleBackColor = True
        '
        'rbRefOutp10
        '
        Me.rbRefOutp10.AutoSize = True
        Me.rbRefOutp10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefOutp10.Location = New System.Drawing.Point(109, 20)
        Me.rbRefOutp10.Name = "rbRefOutp10"
        Me.rbRefOutp10.Size = New System.Drawing.Size(68, 19)
        Me.rbRefOutp10.TabIndex = 2
        Me.rbRefOutp10.TabStop = True
        Me.rbRefOutp10.Text = "10 MHz"
        Me.rbRefOutp10.UseVisualStyleBackColor = True
        '
        'rbRefOutpDis
        '
        Me.rbRefOutpDis.AutoSize = True
        Me.rbRefOutpDis.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefOutpDis.Location = New System.Drawing.Point(6, 20)
        Me.rbRefOutpDis.Name = "rbRefOutpDis"
        Me.rbRefOutpDis.Size = New System.Drawing.Size(74, 19)
        Me.rbRefOutpDis.TabIndex = 1
        Me.rbRefOutpDis.TabStop = True
        Me.rbRefOutpDis.Text = "Disabled"
        Me.rbRefOutpDis.UseVisualStyleBackColor = True
        '
        'gpRefSel
        '
        Me.gpRefSel.Controls.Add(Me.rbRefSlave)
        Me.gpRefSel.Controls.Add(Me.rbRefExt)
        Me.gpRefSel.Controls.Add(Me.rbRefInt)
        Me.gpRefSel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gpRefSel.Location = New System.Drawing.Point(494, 98)
        Me.gpRefSel.Name = "gpRefSel"
        Me.gpRefSel.Size = New System.Drawing.Size(143, 108)
        Me.gpRefSel.TabIndex = 4
        Me.gpRefSel.TabStop = False
        Me.gpRefSel.Text = "Select Reference"
        '
        'rbRefSlave
        '
        Me.rbRefSlave.AutoSize = True
        Me.rbRefSlave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefSlave.Location = New System.Drawing.Point(16, 72)
        Me.rbRefSlave.Name = "rbRefSlave"
        Me.rbRefSlave.Size = New System.Drawing.Size(123, 19)
        Me.rbRefSlave.TabIndex = 2
        Me.rbRefSlave.TabStop = True
        Me.rbRefSlave.Text = "External 100 MHz"
        Me.rbRefSlave.UseVisualStyleBackColor = True
        '
        'rbRefExt
        '
        Me.rbRefExt.AutoSize = True
        Me.rbRefExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefExt.Location = New System.Drawing.Point(16, 47)
        Me.rbRefExt.Name = "rbRefExt"
        Me.rbRefExt.Size = New System.Drawing.Size(70, 19)
        Me.rbRefExt.TabIndex = 1
        Me.rbRefExt.TabStop = True
        Me.rbRefExt.Text = "External"
        Me.rbRefExt.UseVisualStyleBackColor = True
        '
        'rbRefInt
        '
        Me.rbRefInt.AutoSize = True
        Me.rbRefInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbRefInt.Location = New System.Drawing.Point(16, 22)
        Me.rbRefInt.Name = "rbRefInt"
        Me.rbRefInt.Size = New System.Drawing.Size(66, 19)
        Me.rbRefInt.TabIndex = 0
        Me.rbRefInt.TabStop = True
        Me.rbRefInt.Text = "Internal"
        Me.rbRefInt.UseVisualStyleBackColor = True
        '
        'tbTrigger
        '
        Me.tbTrigger.Controls.Add(Me.GroupBox10)
        Me.tbTrigger.Controls.Add(Me.GroupBox5)
        Me.tbTrigger.Controls.Add(Me.GroupBox3)
        Me.tbTrigger.Controls.Add(Me.GroupBox4)
        Me.tbTrigger.Controls.Add(Me.GroupBox1)
        Me.tbTrigger.Location = New System.Drawing.Point(4, 25)
        Me.tbTrigger.Name = "tbTrigger"
        Me.tbTrigger.Size = New System.Drawing.Size(667, 340)
        Me.tbTrigger.TabIndex = 6
        Me.tbTrigger.Text = "TRIGGER"
        Me.tbTrigger.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.rbTrigOutPoin)
        Me.GroupBox10.Controls.Add(Me.rbTrigOutGate)
        Me.GroupBox10.Controls.Add(Me.rbTrigOutNorm)
        Me.GroupBox10.Location = New System.Drawing.Point(256, 219)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(299, 64)
        Me.GroupBox10.TabIndex = 8
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Trigger Output"
        '
        'rbTrigOutPoin
        '
        Me.rbTrigOutPoin.AutoSize = True
        Me.rbTrigOutPoin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTrigOutPoin.Location = New System.Drawing.Point(88, 21)
        Me.rbTrigOutPoin.Name = "rbTrigOutPoin"
        Me.rbTrigOutPoin.Size = New System.Drawing.Size(49, 17)
        Me.rbTrigOutPoin.TabIndex = 6
        Me.rbTrigOutPoin.TabStop = True
        Me.rbTrigOutPoin.Text = "Point"
        Me.rbTrigOutPoin.UseVisualStyleBackColor = True
        '
        'rbTrigOutGate
        '
        Me.rbTrigOutGate.AutoSize = True
        Me.rbTrigOutGate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigOutGate.Location = New System.Drawing.Point(6, 41)
        Me.rbTrigOutGate.Name = "rbTrigOutGate"
        Me.rbTrigOutGate.Size = New System.Drawing.Size(54, 17)
        Me.rbTrigOutGate.TabIndex = 5
        Me.rbTrigOutGate.Text = "Gated"
        Me.rbTrigOutGate.UseVisualStyleBackColor = True
        '
        'rbTrigOutNorm
        '
        Me.rbTrigOutNorm.AutoSize = True
        Me.rbTrigOutNorm.Checked = True
        Me.rbTrigOutNorm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigOutNorm.Location = New System.Drawing.Point(6, 21)
        Me.rbTrigOutNorm.Name = "rbTrigOutNorm"
        Me.rbTrigOutNorm.Size = New System.Drawing.Size(58, 17)
        Me.rbTrigOutNorm.TabIndex = 4
        Me.rbTrigOutNorm.TabStop = True
        Me.rbTrigOutNorm.Text = "Normal"
        Me.rbTrigOutNorm.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.rbTrigTypeGate)
        Me.GroupBox5.Controls.Add(Me.btnTrigApply)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.tbTrigDel)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.rbTrigTypePoin)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.rbTrigTypeNorm)
        Me.GroupBox5.Controls.Add(Me.tbTrigECO)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Location = New System.Drawing.Point(256, 15)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(299, 198)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Trigger Parameter"
        '
        'rbTrigTypeGate
        '
        Me.rbTrigTypeGate.AutoSize = True
        Me.rbTrigTypeGate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigTypeGate.Location = New System.Drawing.Point(6, 74)
        Me.rbTrigTypeGate.Name = "rbTrigTypeGate"
        Me.rbTrigTypeGate.Size = New System.Drawing.Size(152, 17)
        Me.rbTrigTypeGate.TabIndex = 11
        Me.rbTrigTypeGate.Text = "Gated (TRIG:TYPE GATE)"
        Me.rbTrigTypeGate.UseVisualStyleBackColor = True
        '
        'btnTrigApply
        '
        Me.btnTrigApply.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnTrigApply.Location = New System.Drawing.Point(9, 159)
        Me.btnTrigApply.Name = "btnTrigApply"
        Me.btnTrigApply.Size = New System.Drawing.Size(75, 23)
        Me.btnTrigApply.TabIndex = 10
        Me.btnTrigApply.Text = "Apply"
        Me.btnTrigApply.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label4.Location = New System.Drawing.Point(194, 136)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "us"
        '
        'tbTrigDel
        '
        Me.tbTrigDel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbTrigDel.Location = New System.Drawing.Point(87, 133)
        Me.tbTrigDel.Name = "tbTrigDel"
        Me.tbTrigDel.Size = New System.Drawing.Size(101, 20)
        Me.tbTrigDel.TabIndex = 8
        Me.tbTrigDel.Text = "0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(6, 136)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "delay trigger by"
        '
        'rbTrigTypePoin
        '
        Me.rbTrigTypePoin.AutoSize = True
        Me.rbTrigTypePoin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigTypePoin.Location = New System.Drawing.Point(6, 51)
        Me.rbTrigTypePoin.Name = "rbTrigTypePoin"
        Me.rbTrigTypePoin.Size = New System.Drawing.Size(215, 17)
        Me.rbTrigTypePoin.TabIndex = 1
        Me.rbTrigTypePoin.Text = "Execute single entry (TRIG:TYPE POIN)"
        Me.rbTrigTypePoin.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label3.Location = New System.Drawing.Point(133, 110)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "(1...255) event"
        '
        'rbTrigTypeNorm
        '
        Me.rbTrigTypeNorm.AutoSize = True
        Me.rbTrigTypeNorm.Checked = True
        Me.rbTrigTypeNorm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigTypeNorm.Location = New System.Drawing.Point(6, 28)
        Me.rbTrigTypeNorm.Name = "rbTrigTypeNorm"
        Me.rbTrigTypeNorm.Size = New System.Drawing.Size(227, 17)
        Me.rbTrigTypeNorm.TabIndex = 0
        Me.rbTrigTypeNorm.TabStop = True
        Me.rbTrigTypeNorm.Text = "Execute complete list (TRIG:TYPE NORM)"
        Me.rbTrigTypeNorm.UseVisualStyleBackColor = True
        '
        'tbTrigECO
        '
        Me.tbTrigECO.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbTrigECO.Location = New System.Drawing.Point(87, 107)
        Me.tbTrigECO.Name = "tbTrigECO"
        Me.tbTrigECO.Size = New System.Drawing.Size(40, 20)
        Me.tbTrigECO.TabIndex = 5
        Me.tbTrigECO.Text = "1"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label2.Location = New System.Drawing.Point(6, 110)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Use every"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.btnTrig)
        Me.GroupBox3.Controls.Add(Me.rbTrigSourBus)
        Me.GroupBox3.Controls.Add(Me.rbTrigSourImm)
        Me.GroupBox3.Controls.Add(Me.rbTrigSourExt1)
        Me.GroupBox3.Controls.Add(Me.rbTrigSourExt2)
        Me.GroupBox3.Location = New System.Drawing.Point(8, 103)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(242, 110)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Trigger Source"
        '
        'btnTrig
        '
        Me.btnTrig.Enabled = False
        Me.btnTrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnTrig.Location = New System.Drawing.Point(161, 61)
        Me.btnTrig.Name = "btnTrig"
        Me.btnTrig.Size = New System.Drawing.Size(75, 23)
        Me.btnTrig.TabIndex = 8
        Me.btnTrig.Text = "Trigger"
        Me.btnTrig.UseVisualStyleBackColor = True
        '
        'rbTrigSourBus
        '
        Me.rbTrigSourBus.AutoSize = True
        Me.rbTrigSourBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigSourBus.Location = New System.Drawing.Point(6, 64)
        Me.rbTrigSourBus.Name = "rbTrigSourBus"
        Me.rbTrigSourBus.Size = New System.Drawing.Size(113, 17)
        Me.rbTrigSourBus.TabIndex = 7
        Me.rbTrigSourBus.Text = "LAN Trigger (BUS)"
        Me.rbTrigSourBus.UseVisualStyleBackColor = True
        '
        'rbTrigSourImm
        '
        Me.rbTrigSourImm.AutoSize = True
        Me.rbTrigSourImm.Checked = True
        Me.rbTrigSourImm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigSourImm.Location = New System.Drawing.Point(6, 21)
        Me.rbTrigSourImm.Name = "rbTrigSourImm"
        Me.rbTrigSourImm.Size = New System.Drawing.Size(98, 17)
        Me.rbTrigSourImm.TabIndex = 4
        Me.rbTrigSourImm.TabStop = True
        Me.rbTrigSourImm.Text = "Off (IMMediate)"
        Me.rbTrigSourImm.UseVisualStyleBackColor = True
        '
        'rbTrigSourExt1
        '
        Me.rbTrigSourExt1.AutoSize = True
        Me.rbTrigSourExt1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigSourExt1.Location = New System.Drawing.Point(6, 87)
        Me.rbTrigSourExt1.Name = "rbTrigSourExt1"
        Me.rbTrigSourExt1.Size = New System.Drawing.Size(152, 17)
        Me.rbTrigSourExt1.TabIndex = 3
        Me.rbTrigSourExt1.Text = "External Trigger (EXTernal)"
        Me.rbTrigSourExt1.UseVisualStyleBackColor = True
        '
        'rbTrigSourExt2
        '
        Me.rbTrigSourExt2.AutoSize = True
        Me.rbTrigSourExt2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigSourExt2.Location = New System.Drawing.Point(6, 44)
        Me.rbTrigSourExt2.Name = "rbTrigSourExt2"
        Me.rbTrigSourExt2.Size = New System.Drawing.Size(157, 17)
        Me.rbTrigSourExt2.TabIndex = 0
        Me.rbTrigSourExt2.Text = "RF on/off pushbutton (KEY)"
        Me.rbTrigSourExt2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.rbTrigSlopNp)
        Me.GroupBox4.Controls.Add(Me.rbTrigSlopPn)
        Me.GroupBox4.Controls.Add(Me.rbTrigSlopNeg)
        Me.GroupBox4.Controls.Add(Me.rbTrigSlopPos)
        Me.GroupBox4.Location = New System.Drawing.Point(8, 219)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(242, 64)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Trigger Edge"
        '
        'rbTrigSlopNp
        '
        Me.rbTrigSlopNp.AutoSize = True
        Me.rbTrigSlopNp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTrigSlopNp.Location = New System.Drawing.Point(88, 41)
        Me.rbTrigSlopNp.Name = "rbTrigSlopNp"
        Me.rbTrigSlopNp.Size = New System.Drawing.Size(112, 17)
        Me.rbTrigSlopNp.TabIndex = 7
        Me.rbTrigSlopNp.TabStop = True
        Me.rbTrigSlopNp.Text = "both, negative first"
        Me.rbTrigSlopNp.UseVisualStyleBackColor = True
        '
        'rbTrigSlopPn
        '
        Me.rbTrigSlopPn.AutoSize = True
        Me.rbTrigSlopPn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbTrigSlopPn.Location = New System.Drawing.Point(88, 21)
        Me.rbTrigSlopPn.Name = "rbTrigSlopPn"
        Me.rbTrigSlopPn.Size = New System.Drawing.Size(107, 17)
        Me.rbTrigSlopPn.TabIndex = 6
        Me.rbTrigSlopPn.TabStop = True
        Me.rbTrigSlopPn.Text = "both, positive first"
        Me.rbTrigSlopPn.UseVisualStyleBackColor = True
        '
        'rbTrigSlopNeg
        '
        Me.rbTrigSlopNeg.AutoSize = True
        Me.rbTrigSlopNeg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigSlopNeg.Location = New System.Drawing.Point(6, 41)
        Me.rbTrigSlopNeg.Name = "rbTrigSlopNeg"
        Me.rbTrigSlopNeg.Size = New System.Drawing.Size(52, 17)
        Me.rbTrigSlopNeg.TabIndex = 5
        Me.rbTrigSlopNeg.Text = "falling"
        Me.rbTrigSlopNeg.UseVisualStyleBackColor = True
        '
        'rbTrigSlopPos
        '
        Me.rbTrigSlopPos.AutoSize = True
        Me.rbTrigSlopPos.Checked = True
        Me.rbTrigSlopPos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigSlopPos.Location = New System.Drawing.Point(6, 21)
        Me.rbTrigSlopPos.Name = "rbTrigSlopPos"
        Me.rbTrigSlopPos.Size = New System.Drawing.Size(49, 17)
        Me.rbTrigSlopPos.TabIndex = 4
        Me.rbTrigSlopPos.TabStop = True
        Me.rbTrigSlopPos.Text = "rising"
        Me.rbTrigSlopPos.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.btnInitImm)
        Me.GroupBox1.Controls.Add(Me.rbTrigContOn)
        Me.GroupBox1.Controls.Add(Me.rbTrigContOff)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 15)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(242, 82)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Trigger Mode"
        '
        'btnInitImm
        '
        Me.btnInitImm.Enabled = False
        Me.btnInitImm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnInitImm.Location = New System.Drawing.Point(161, 18)
        Me.btnInitImm.Name = "btnInitImm"
        Me.btnInitImm.Size = New System.Drawing.Size(75, 23)
        Me.btnInitImm.TabIndex = 7
        Me.btnInitImm.Text = "Arm"
        Me.btnInitImm.UseVisualStyleBackColor = True
        '
        'rbTrigContOn
        '
        Me.rbTrigContOn.AutoSize = True
        Me.rbTrigContOn.Checked = True
        Me.rbTrigContOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigContOn.Location = New System.Drawing.Point(6, 51)
        Me.rbTrigContOn.Name = "rbTrigContOn"
        Me.rbTrigContOn.Size = New System.Drawing.Size(142, 17)
        Me.rbTrigContOn.TabIndex = 6
        Me.rbTrigContOn.TabStop = True
        Me.rbTrigContOn.Text = "Repeat (INIT:CONT ON)"
        Me.rbTrigContOn.UseVisualStyleBackColor = True
        '
        'rbTrigContOff
        '
        Me.rbTrigContOff.AutoSize = True
        Me.rbTrigContOff.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbTrigContOff.Location = New System.Drawing.Point(6, 21)
        Me.rbTrigContOff.Name = "rbTrigContOff"
        Me.rbTrigContOff.Size = New System.Drawing.Size(140, 17)
        Me.rbTrigContOff.TabIndex = 5
        Me.rbTrigContOff.TabStop = True
        Me.rbTrigContOff.Text = "Single (INIT:CONT OFF)"
        Me.rbTrigContOff.UseVisualStyleBackColor = True
        '
        'tbLFO
        '
        Me.tbLFO.Controls.Add(Me.gbLfoSour)
        Me.tbLFO.Controls.Add(Me.gbLfoLfg)
        Me.tbLFO.Location = New System.Drawing.Point(4, 25)
        Me.tbLFO.Name = "tbLFO"
        Me.tbLFO.Padding = New System.Windows.Forms.Padding(3)
        Me.tbLFO.Size = New System.Drawing.Size(667, 340)
        Me.tbLFO.TabIndex = 8
        Me.tbLFO.Text = "LF OUT"
        Me.tbLFO.UseVisualStyleBackColor = True
        '
        'gbLfoSour
        '
        Me.gbLfoSour.Controls.Add(Me.btnLfoStat)
        Me.gbLfoSour.Controls.Add(Me.rbLfoSourLfg)
        Me.gbLfoSour.Controls.Add(Me.rbLfoSourTrig)
        Me.gbLfoSour.Controls.Add(Me.rbLfoSourPulm)
        Me.gbLfoSour.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.gbLfoSour.Location = New System.Drawing.Point(6, 6)
        Me.gbLfoSour.Name = "gbLfoSour"
        Me.gbLfoSour.Size = New System.Drawing.Size(274, 192)
        Me.gbLfoSour.TabIndex = 7
        Me.gbLfoSour.TabStop = False
        Me.gbLfoSour.Text = "LF Output"
        '
        'btnLfoStat
        '
        Me.btnLfoStat.BackColor = System.Drawing.Color.OrangeRed
        Me.btnLfoStat.Location = New System.Drawing.Point(151, 144)
        Me.btnLfoStat.Name = "btnLfoStat"
        Me.btnLfoStat.Size = New System.Drawing.Size(117, 42)
        Me.btnLfoStat.TabIndex = 119
        Me.btnLfoStat.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnLfoStat, "Start/Stop Pulse Modulation.")
        Me.btnLfoStat.UseVisualStyleBackColor = False
        '
        'rbLfoSourLfg
        '
        Me.rbLfoSourLfg.AutoSize = True
        Me.rbLfoSourLfg.Checked = True
        Me.rbLfoSourLfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLfoSourLfg.Location = New System.Drawing.Point(6, 76)
        Me.rbLfoSourLfg.Name = "rbLfoSourLfg"
        Me.rbLfoSourLfg.Size = New System.Drawing.Size(87, 17)
        Me.rbLfoSourLfg.TabIndex = 2
        Me.rbLfoSourLfg.TabStop = True
        Me.rbLfoSourLfg.Text = "LF Generator"
        Me.rbLfoSourLfg.UseVisualStyleBackColor = True
        '
        'rbLfoSourTrig
        '
        Me.rbLfoSourTrig.AutoSize = True
        Me.rbLfoSourTrig.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLfoSourTrig.Location = New System.Drawing.Point(6, 53)
        Me.rbLfoSourTrig.Name = "rbLfoSourTrig"
        Me.rbLfoSourTrig.Size = New System.Drawing.Size(71, 17)
        Me.rbLfoSourTrig.TabIndex = 1
        Me.rbLfoSourTrig.Text = "TRIG Out"
        Me.rbLfoSourTrig.UseVisualStyleBackColor = True
        '
        'rbLfoSourPulm
        '
        Me.rbLfoSourPulm.AutoSize = True
        Me.rbLfoSourPulm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLfoSourPulm.Location = New System.Drawing.Point(6, 30)
        Me.rbLfoSourPulm.Name = "rbLfoSourPulm"
        Me.rbLfoSourPulm.Size = New System.Drawing.Size(105, 17)
        Me.rbLfoSourPulm.TabIndex = 0
        Me.rbLfoSourPulm.Text = "PULM Video Out"
        Me.rbLfoSourPulm.UseVisualStyleBackColor = True
        '
        'gbLfoLfg
        '
        Me.gbLfoLfg.Controls.Add(Me.apLfoAmpl)
        Me.gbLfoLfg.Controls.Add(Me.apLfoFreq)
        Me.gbLfoLfg.Controls.Add(Me.rbLfoShapSqu)
        Me.gbLfoLfg.Controls.Add(Me.rbLfoShapTri)
        Me.gbLfoLfg.Controls.Add(Me.rbLfoShapSine)
        Me.gbLfoLfg.Controls.Add(Me.Label29)
        Me.gbLfoLfg.Controls.Add(Me.Label16)
        Me.gbLfoLfg.Controls.Add(Me.Label14)
        Me.gbLfoLfg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold)
        Me.gbLfoLfg.Location = New System.Drawing.Point(286, 6)
        Me.gbLfoLfg.Name = "gbLfoLfg"
        Me.gbLfoLfg.Size = New System.Drawing.Size(236, 328)
        Me.gbLfoLfg.TabIndex = 6
        Me.gbLfoLfg.TabStop = False
        Me.gbLfoLfg.Text = "LF Generator"
        '
        'apLfoAmpl
        '
        Me.apLfoAmpl.DigitGroup = True
        Me.apLfoAmpl.DigitsFrac = 3
        Me.apLfoAmpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apLfoAmpl.Location = New System.Drawing.Point(9, 149)
        Me.apLfoAmpl.MaxVal = 2.5R
        Me.apLfoAmpl.MinStep = 0R
        Me.apLfoAmpl.MinVal = 0.001R
        Me.apLfoAmpl.Name = "apLfoAmpl"
        Me.apLfoAmpl.ShowUnit = True
        Me.apLfoAmpl.Size = New System.Drawing.Size(148, 82)
        Me.apLfoAmpl.TabIndex = 12
        Me.apLfoAmpl.UnitLabel = "Vp"
        '
        'apLfoFreq
        '
        Me.apLfoFreq.DigitGroup = True
        Me.apLfoFreq.DigitsInt = 7
        Me.apLfoFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apLfoFreq.Location = New System.Drawing.Point(6, 48)
        Me.apLfoFreq.MaxVal = 5000000.0R
        Me.apLfoFreq.MinStep = 0R
        Me.apLfoFreq.MinVal = 10.0R
        Me.apLfoFreq.Name = "apLfoFreq"
        Me.apLfoFreq.ShowUnit = True
        Me.apLfoFreq.Size = New System.Drawing.Size(224, 82)
        Me.apLfoFreq.TabIndex = 11
        Me.apLfoFreq.UnitLabel = "Hz"
        '
        'rbLfoShapSqu
        '
        Me.rbLfoShapSqu.AutoSize = True
        Me.rbLfoShapSqu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLfoShapSqu.Location = New System.Drawing.Point(9, 301)
        Me.rbLfoShapSqu.Name = "rbLfoShapSqu"
        Me.rbLfoShapSqu.Size = New System.Drawing.Size(96, 17)
        Me.rbLfoShapSqu.TabIndex = 10
        Me.rbLfoShapSqu.TabStop = True
        Me.rbLfoShapSqu.Text = "Square (5 Vpp)"
        Me.rbLfoShapSqu.UseVisualStyleBackColor = True
        '
        'rbLfoShapTri
        '
        Me.rbLfoShapTri.AutoSize = True
        Me.rbLfoShapTri.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLfoShapTri.Location = New System.Drawing.Point(9, 278)
        Me.rbLfoShapTri.Name = "rbLfoShapTri"
        Me.rbLfoShapTri.Size = New System.Drawing.Size(63, 17)
        Me.rbLfoShapTri.TabIndex = 9
        Me.rbLfoShapTri.TabStop = True
        Me.rbLfoShapTri.Text = "Triangle"
        Me.rbLfoShapTri.UseVisualStyleBackColor = True
        '
        'rbLfoShapSine
        '
        Me.rbLfoShapSine.AutoSize = True
        Me.rbLfoShapSine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLfoShapSine.Location = New System.Drawing.Point(9, 255)
        Me.rbLfoShapSine.Name = "rbLfoShapSine"
        Me.rbLfoShapSine.Size = New System.Drawing.Size(46, 17)
        Me.rbLfoShapSine.TabIndex = 8
        Me.rbLfoShapSine.TabStop = True
        Me.rbLfoShapSine.Text = "Sine"
        Me.rbLfoShapSine.UseVisualStyleBackColor = True
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label29.Location = New System.Drawing.Point(6, 239)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(38, 13)
        Me.Label29.TabIndex = 5
        Me.Label29.Text = "Shape"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label16.Location = New System.Drawing.Point(6, 133)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(53, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Amplitude"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(6, 27)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(57, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Frequency"
        '
        'TabPageDebug
        '
        Me.TabPageDebug.Controls.Add(Me.tCalibrateAndDebug)
        Me.TabPageDebug.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDebug.Name = "TabPageDebug"
        Me.TabPageDebug.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageDebug.Size = New System.Drawing.Size(667, 340)
        Me.TabPageDebug.TabIndex = 7
        Me.TabPageDebug.Text = "X"
        Me.TabPageDebug.UseVisualStyleBackColor = True
        '
        'tCalibrateAndDebug
        '
        Me.tCalibrateAndDebug.Controls.Add(Me.tbXCalibrate)
        Me.tCalibrateAndDebug.Controls.Add(Me.tbXDebug)
        Me.tCalibrateAndDebug.Controls.Add(Me.tbXDebug2)
        Me.tCalibrateAndDebug.Location = New System.Drawing.Point(0, 0)
        Me.tCalibrateAndDebug.Name = "tCalibrateAndDebug"
        Me.tCalibrateAndDebug.SelectedIndex = 0
        Me.tCalibrateAndDebug.Size = New System.Drawing.Size(620, 344)
        Me.tCalibrateAndDebug.TabIndex = 32
        '
        'tbXCalibrate
        '
        Me.tbXCalibrate.AutoScroll = True
        Me.tbXCalibrate.Controls.Add(Me.GroupBox14)
        Me.tbXCalibrate.Location = New System.Drawing.Point(4, 25)
        Me.tbXCalibrate.Name = "tbXCalibrate"
        Me.tbXCalibrate.Padding = New System.Windows.Forms.Padding(3)
        Me.tbXCalibrate.Size = New System.Drawing.Size(612, 315)
        Me.tbXCalibrate.TabIndex = 0
        Me.tbXCalibrate.Text = "X"
        Me.tbXCalibrate.UseVisualStyleBackColor = True
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.btnCalUpload)
        Me.GroupBox14.Controls.Add(Me.btnAttCalUpload)
        Me.GroupBox14.Controls.Add(Me.btnSynthlutUpload)
        Me.GroupBox14.Location = New System.Drawing.Point(4, 17)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(158, 102)
        Me.GroupBox14.TabIndex = 30
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Advanced Settings"
        '
        'btnCalUpload
        '
        Me.btnCalUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnCalUpload.Location = New System.Drawing.Point(6, 21)
        Me.btnCalUpload.Name = "btnCalUpload"
        Me.btnCalUpload.Size = New System.Drawing.Size(146, 21)
        Me.btnCalUpload.TabIndex = 7
        Me.btnCalUpload.Text = "Upload Calibration Table"
        Me.btnCalUpload.UseVisualStyleBackColor = True
        '
        'btnAttCalUpload
        '
        Me.btnAttCalUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAttCalUpload.Location = New System.Drawing.Point(6, 48)
        Me.btnAttCalUpload.Name = "btnAttCalUpload"
        Me.btnAttCalUpload.Size = New System.Drawing.Size(146, 21)
        Me.btnAttCalUpload.TabIndex = 24
        Me.btnAttCalUpload.Text = "Upload Attenuation Table"
        Me.btnAttCalUpload.UseVisualStyleBackColor = True
        '
        'btnSynthlutUpload
        '
        Me.btnSynthlutUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnSynthlutUpload.Location = New System.Drawing.Point(6, 75)
        Me.btnSynthlutUpload.Name = "btnSynthlutUpload"
        Me.btnSynthlutUpload.Size = New System.Drawing.Size(146, 21)
        Me.btnSynthlutUpload.TabIndex = 6
        Me.btnSynthlutUpload.Text = "Upload Synthesizer LUT"
        Me.btnSynthlutUpload.UseVisualStyleBackColor = True
        '
        'tbXDebug
        '
        Me.tbXDebug.Controls.Add(Me.lblTaxVal)
        Me.tbXDebug.Controls.Add(Me.lblctmp)
        Me.tbXDebug.Controls.Add(Me.GroupBox9)
        Me.tbXDebug.Controls.Add(Me.btnSynthlutDownload)
        Me.tbXDebug.Controls.Add(Me.btnCalDownload)
        Me.tbXDebug.Controls.Add(Me.cbPollSystErr)
        Me.tbXDebug.Controls.Add(Me.GroupBox13)
        Me.tbXDebug.Controls.Add(Me.Button5)
        Me.tbXDebug.Controls.Add(Me.btnPowAlcDebug)
    End Sub

End Class

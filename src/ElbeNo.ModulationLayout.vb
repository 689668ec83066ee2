Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label32.Location = New System.Drawing.Point(4, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(112, 13)
        Me.Label32.TabIndex = 119
        Me.Label32.Text = "Modulation Frequency"
        '
        'fmShapeBox
        '
        Me.fmShapeBox.Controls.Add(Me.rbFmRampDownShape)
        Me.fmShapeBox.Controls.Add(Me.rbFmFsShape)
        Me.fmShapeBox.Controls.Add(Me.rbFmRampUpShape)
        Me.fmShapeBox.Controls.Add(Me.rbFmTriangleShape)
        Me.fmShapeBox.Controls.Add(Me.rbFmSineShape)
        Me.fmShapeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fmShapeBox.Location = New System.Drawing.Point(322, 6)
        Me.fmShapeBox.Name = "fmShapeBox"
        Me.fmShapeBox.Size = New System.Drawing.Size(272, 86)
        Me.fmShapeBox.TabIndex = 118
        Me.fmShapeBox.TabStop = False
        Me.fmShapeBox.Text = "Shape"
        '
        'rbFmRampDownShape
        '
        Me.rbFmRampDownShape.AutoSize = True
        Me.rbFmRampDownShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFmRampDownShape.Location = New System.Drawing.Point(180, 22)
        Me.rbFmRampDownShape.Name = "rbFmRampDownShape"
        Me.rbFmRampDownShape.Size = New System.Drawing.Size(94, 19)
        Me.rbFmRampDownShape.TabIndex = 4
        Me.rbFmRampDownShape.Text = "Ramp Down"
        Me.rbFmRampDownShape.UseVisualStyleBackColor = True
        '
        'rbFmFsShape
        '
        Me.rbFmFsShape.AutoSize = True
        Me.rbFmFsShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFmFsShape.Location = New System.Drawing.Point(88, 47)
        Me.rbFmFsShape.Name = "rbFmFsShape"
        Me.rbFmFsShape.Size = New System.Drawing.Size(65, 19)
        Me.rbFmFsShape.TabIndex = 3
        Me.rbFmFsShape.Text = "Square"
        Me.rbFmFsShape.UseVisualStyleBackColor = True
        '
        'rbFmRampUpShape
        '
        Me.rbFmRampUpShape.AutoSize = True
        Me.rbFmRampUpShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFmRampUpShape.Location = New System.Drawing.Point(88, 22)
        Me.rbFmRampUpShape.Name = "rbFmRampUpShape"
        Me.rbFmRampUpShape.Size = New System.Drawing.Size(78, 19)
        Me.rbFmRampUpShape.TabIndex = 2
        Me.rbFmRampUpShape.Text = "Ramp Up"
        Me.rbFmRampUpShape.UseVisualStyleBackColor = True
        '
        'rbFmTriangleShape
        '
        Me.rbFmTriangleShape.AutoSize = True
        Me.rbFmTriangleShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFmTriangleShape.Location = New System.Drawing.Point(6, 47)
        Me.rbFmTriangleShape.Name = "rbFmTriangleShape"
        Me.rbFmTriangleShape.Size = New System.Drawing.Size(70, 19)
        Me.rbFmTriangleShape.TabIndex = 1
        Me.rbFmTriangleShape.Text = "Triangle"
        Me.rbFmTriangleShape.UseVisualStyleBackColor = True
        '
        'rbFmSineShape
        '
        Me.rbFmSineShape.AutoSize = True
        Me.rbFmSineShape.Checked = True
        Me.rbFmSineShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbFmSineShape.Location = New System.Drawing.Point(6, 22)
        Me.rbFmSineShape.Name = "rbFmSineShape"
        Me.rbFmSineShape.Size = New System.Drawing.Size(50, 19)
        Me.rbFmSineShape.TabIndex = 0
        Me.rbFmSineShape.TabStop = True
        Me.rbFmSineShape.Text = "Sine"
        Me.rbFmSineShape.UseVisualStyleBackColor = True
        '
        'fmPanelSens
        '
        Me.fmPanelSens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fmPanelSens.Controls.Add(Me.apFmSensDev)
        Me.fmPanelSens.Controls.Add(Me.lblFmValue)
        Me.fmPanelSens.Location = New System.Drawing.Point(284, 104)
        Me.fmPanelSens.Name = "fmPanelSens"
        Me.fmPanelSens.Size = New System.Drawing.Size(310, 130)
        Me.fmPanelSens.TabIndex = 119
        '
        'apFmSensDev
        '
        Me.apFmSensDev.DigitGroup = True
        Me.apFmSensDev.DigitsInt = 9
        Me.apFmSensDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apFmSensDev.Location = New System.Drawing.Point(7, 34)
        Me.apFmSensDev.MaxVal = 100000000.0R
        Me.apFmSensDev.MinStep = 0.0R
        Me.apFmSensDev.MinVal = 0R
        Me.apFmSensDev.Name = "apFmSensDev"
        Me.apFmSensDev.ShowUnit = True
        Me.apFmSensDev.Size = New System.Drawing.Size(292, 82)
        Me.apFmSensDev.TabIndex = 119
        Me.apFmSensDev.UnitLabel = "Hz/V"
        '
        'lblFmValue
        '
        Me.lblFmValue.AutoSize = True
        Me.lblFmValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblFmValue.Location = New System.Drawing.Point(4, 18)
        Me.lblFmValue.Name = "lblFmValue"
        Me.lblFmValue.Size = New System.Drawing.Size(54, 13)
        Me.lblFmValue.TabIndex = 115
        Me.lblFmValue.Text = "Sensitivity"
        '
        'fmSourBox
        '
        Me.fmSourBox.Controls.Add(Me.rbFmpmSourInt)
        Me.fmSourBox.Controls.Add(Me.rbFmpmSourExt)
        Me.fmSourBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.fmSourBox.Location = New System.Drawing.Point(6, 6)
        Me.fmSourBox.Name = "fmSourBox"
        Me.fmSourBox.Size = New System.Drawing.Size(131, 86)
        Me.fmSourBox.TabIndex = 117
        Me.fmSourBox.TabStop = False
        Me.fmSourBox.Text = "Source"
        '
        'rbFmpmSourInt
        '
        Me.rbFmpmSourInt.AutoSize = True
        Me.rbFmpmSourInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbFmpmSourInt.Location = New System.Drawing.Point(6, 47)
        Me.rbFmpmSourInt.Name = "rbFmpmSourInt"
        Me.rbFmpmSourInt.Size = New System.Drawing.Size(66, 19)
        Me.rbFmpmSourInt.TabIndex = 1
        Me.rbFmpmSourInt.Text = "Internal"
        Me.rbFmpmSourInt.UseVisualStyleBackColor = True
        '
        'rbFmpmSourExt
        '
        Me.rbFmpmSourExt.AutoSize = True
        Me.rbFmpmSourExt.Checked = True
        Me.rbFmpmSourExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbFmpmSourExt.Location = New System.Drawing.Point(6, 22)
        Me.rbFmpmSourExt.Name = "rbFmpmSourExt"
        Me.rbFmpmSourExt.Size = New System.Drawing.Size(70, 19)
        Me.rbFmpmSourExt.TabIndex = 0
        Me.rbFmpmSourExt.TabStop = True
        Me.rbFmpmSourExt.Text = "External"
        Me.rbFmpmSourExt.UseVisualStyleBackColor = True
        '
        'btnRFOnOff5
        '
        Me.btnRFOnOff5.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff5.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff5.Name = "btnRFOnOff5"
        Me.btnRFOnOff5.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff5.TabIndex = 116
        Me.btnRFOnOff5.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff5, "Turns RF ON/OFF.")
        Me.btnRFOnOff5.UseVisualStyleBackColor = False
        '
        'btnFmStat
        '
        Me.btnFmStat.BackColor = System.Drawing.Color.OrangeRed
        Me.btnFmStat.Location = New System.Drawing.Point(386, 250)
        Me.btnFmStat.Name = "btnFmStat"
        Me.btnFmStat.Size = New System.Drawing.Size(76, 42)
        Me.btnFmStat.TabIndex = 12
        Me.btnFmStat.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnFmStat, "Start/Stop Frequency Modulation.")
        Me.btnFmStat.UseVisualStyleBackColor = False
        '
        'gbFm
        '
        Me.gbFm.Controls.Add(Me.rbFmCoupAc)
        Me.gbFm.Controls.Add(Me.rbFmCoupDc)
        Me.gbFm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbFm.Location = New System.Drawing.Point(215, 6)
        Me.gbFm.Name = "gbFm"
        Me.gbFm.Size = New System.Drawing.Size(92, 86)
        Me.gbFm.TabIndex = 113
        Me.gbFm.TabStop = False
        Me.gbFm.Text = "Coupling"
        '
        'rbFmCoupAc
        '
        Me.rbFmCoupAc.AutoSize = True
        Me.rbFmCoupAc.Checked = True
        Me.rbFmCoupAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbFmCoupAc.Location = New System.Drawing.Point(6, 22)
        Me.rbFmCoupAc.Name = "rbFmCoupAc"
        Me.rbFmCoupAc.Size = New System.Drawing.Size(40, 19)
        Me.rbFmCoupAc.TabIndex = 122
        Me.rbFmCoupAc.TabStop = True
        Me.rbFmCoupAc.Text = "AC"
        Me.rbFmCoupAc.UseVisualStyleBackColor = True
        '
        'rbFmCoupDc
        '
        Me.rbFmCoupDc.AutoSize = True
        Me.rbFmCoupDc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbFmCoupDc.Location = New System.Drawing.Point(6, 47)
        Me.rbFmCoupDc.Name = "rbFmCoupDc"
        Me.rbFmCoupDc.Size = New System.Drawing.Size(42, 19)
        Me.rbFmCoupDc.TabIndex = 121
        Me.rbFmCoupDc.Text = "DC"
        Me.rbFmCoupDc.UseVisualStyleBackColor = True
        '
        'PM
        '
        Me.PM.Controls.Add(Me.PmShapeBox)
        Me.PM.Controls.Add(Me.pmSourceBox)
        Me.PM.Controls.Add(Me.pmPanelSens)
        Me.PM.Controls.Add(Me.pmPanelFreq)
        Me.PM.Controls.Add(Me.btnRFOnOff10)
        Me.PM.Controls.Add(Me.btnPmStat)
        Me.PM.Location = New System.Drawing.Point(4, 25)
        Me.PM.Name = "PM"
        Me.PM.Padding = New System.Windows.Forms.Padding(3)
        Me.PM.Size = New System.Drawing.Size(631, 305)
        Me.PM.TabIndex = 6
        Me.PM.Text = "PM"
        Me.PM.UseVisualStyleBackColor = True
        '
        'PmShapeBox
        '
        Me.PmShapeBox.Controls.Add(Me.rbPmRdShape)
        Me.PmShapeBox.Controls.Add(Me.rbPmSquShape)
        Me.PmShapeBox.Controls.Add(Me.rbPmRuShape)
        Me.PmShapeBox.Controls.Add(Me.rbPmTriShape)
        Me.PmShapeBox.Controls.Add(Me.rbPmSineShape)
        Me.PmShapeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PmShapeBox.Location = New System.Drawing.Point(284, 6)
        Me.PmShapeBox.Name = "PmShapeBox"
        Me.PmShapeBox.Size = New System.Drawing.Size(272, 86)
        Me.PmShapeBox.TabIndex = 126
        Me.PmShapeBox.TabStop = False
        Me.PmShapeBox.Text = "Shape"
        '
        'rbPmRdShape
        '
        Me.rbPmRdShape.AutoSize = True
        Me.rbPmRdShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPmRdShape.Location = New System.Drawing.Point(180, 22)
        Me.rbPmRdShape.Name = "rbPmRdShape"
        Me.rbPmRdShape.Size = New System.Drawing.Size(94, 19)
        Me.rbPmRdShape.TabIndex = 4
        Me.rbPmRdShape.Text = "Ramp Down"
        Me.rbPmRdShape.UseVisualStyleBackColor = True
        '
        'rbPmSquShape
        '
        Me.rbPmSquShape.AutoSize = True
        Me.rbPmSquShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPmSquShape.Location = New System.Drawing.Point(88, 47)
        Me.rbPmSquShape.Name = "rbPmSquShape"
        Me.rbPmSquShape.Size = New System.Drawing.Size(65, 19)
        Me.rbPmSquShape.TabIndex = 3
        Me.rbPmSquShape.Text = "Square"
        Me.rbPmSquShape.UseVisualStyleBackColor = True
        '
        'rbPmRuShape
        '
        Me.rbPmRuShape.AutoSize = True
        Me.rbPmRuShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPmRuShape.Location = New System.Drawing.Point(88, 22)
        Me.rbPmRuShape.Name = "rbPmRuShape"
        Me.rbPmRuShape.Size = New System.Drawing.Size(78, 19)
        Me.rbPmRuShape.TabIndex = 2
        Me.rbPmRuShape.Text = "Ramp Up"
        Me.rbPmRuShape.UseVisualStyleBackColor = True
        '
        'rbPmTriShape
        '
        Me.rbPmTriShape.AutoSize = True
        Me.rbPmTriShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPmTriShape.Location = New System.Drawing.Point(6, 47)
        Me.rbPmTriShape.Name = "rbPmTriShape"
        Me.rbPmTriShape.Size = New System.Drawing.Size(70, 19)
        Me.rbPmTriShape.TabIndex = 1
        Me.rbPmTriShape.Text = "Triangle"
        Me.rbPmTriShape.UseVisualStyleBackColor = True
        '
        'rbPmSineShape
        '
        Me.rbPmSineShape.AutoSize = True
        Me.rbPmSineShape.Checked = True
        Me.rbPmSineShape.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPmSineShape.Location = New System.Drawing.Point(6, 22)
        Me.rbPmSineShape.Name = "rbPmSineShape"
        Me.rbPmSineShape.Size = New System.Drawing.Size(50, 19)
        Me.rbPmSineShape.TabIndex = 0
        Me.rbPmSineShape.TabStop = True
        Me.rbPmSineShape.Text = "Sine"
        Me.rbPmSineShape.UseVisualStyleBackColor = True
        '
        'pmSourceBox
        '
        Me.pmSourceBox.Controls.Add(Me.rbPmInt)
        Me.pmSourceBox.Controls.Add(Me.rbPmExt)
        Me.pmSourceBox.Controls.Add(Me.Label40)
        Me.pmSourceBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pmSourceBox.Location = New System.Drawing.Point(6, 6)
        Me.pmSourceBox.Name = "pmSourceBox"
        Me.pmSourceBox.Size = New System.Drawing.Size(131, 86)
        Me.pmSourceBox.TabIndex = 125
        Me.pmSourceBox.TabStop = False
        Me.pmSourceBox.Text = "Source"
        '
        'rbPmInt
        '
        Me.rbPmInt.AutoSize = True
        Me.rbPmInt.Location = New System.Drawing.Point(6, 47)
        Me.rbPmInt.Name = "rbPmInt"
        Me.rbPmInt.Size = New System.Drawing.Size(66, 19)
        Me.rbPmInt.TabIndex = 113
        Me.rbPmInt.Text = "Internal"
        Me.rbPmInt.UseVisualStyleBackColor = True
        '
        'rbPmExt
        '
        Me.rbPmExt.AutoSize = True
        Me.rbPmExt.Checked = True
        Me.rbPmExt.Location = New System.Drawing.Point(6, 22)
        Me.rbPmExt.Name = "rbPmExt"
        Me.rbPmExt.Size = New System.Drawing.Size(70, 19)
        Me.rbPmExt.TabIndex = 112
        Me.rbPmExt.TabStop = True
        Me.rbPmExt.Text = "External"
        Me.rbPmExt.UseVisualStyleBackColor = True
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label40.Location = New System.Drawing.Point(80, 32)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(0, 13)
        Me.Label40.TabIndex = 1
        '
        'pmPanelSens
        '
        Me.pmPanelSens.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmPanelSens.Controls.Add(Me.lblPmValue)
        Me.pmPanelSens.Controls.Add(Me.apPmSensDev)
        Me.pmPanelSens.Location = New System.Drawing.Point(284, 104)
        Me.pmPanelSens.Name = "pmPanelSens"
        Me.pmPanelSens.Size = New System.Drawing.Size(210, 130)
        Me.pmPanelSens.TabIndex = 124
        '
        'lblPmValue
        '
        Me.lblPmValue.AutoSize = True
        Me.lblPmValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblPmValue.Location = New System.Drawing.Point(4, 18)
        Me.lblPmValue.Name = "lblPmValue"
        Me.lblPmValue.Size = New System.Drawing.Size(54, 13)
        Me.lblPmValue.TabIndex = 116
        Me.lblPmValue.Text = "Sensitivity"
        '
        'apPmSensDev
        '
        Me.apPmSensDev.DigitsFrac = 2
        Me.apPmSensDev.DigitsInt = 3
        Me.apPmSensDev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apPmSensDev.Location = New System.Drawing.Point(6, 34)
        Me.apPmSensDev.MaxVal = 99.99R
        Me.apPmSensDev.MinStep = 0.0R
        Me.apPmSensDev.MinVal = 0R
        Me.apPmSensDev.Name = "apPmSensDev"
        Me.apPmSensDev.ShowUnit = True
        Me.apPmSensDev.Size = New System.Drawing.Size(190, 82)
        Me.apPmSensDev.TabIndex = 120
        Me.apPmSensDev.UnitLabel = "rad/V"
        '
        'pmPanelFreq
        '
        Me.pmPanelFreq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pmPanelFreq.Controls.Add(Me.pmFreq)
        Me.pmPanelFreq.Controls.Add(Me.Label36)
        Me.pmPanelFreq.Location = New System.Drawing.Point(6, 104)
        Me.pmPanelFreq.Name = "pmPanelFreq"
        Me.pmPanelFreq.Size = New System.Drawing.Size(272, 130)
        Me.pmPanelFreq.TabIndex = 123
        '
        'pmFreq
        '
        Me.pmFreq.DigitGroup = True
        Me.pmFreq.DigitsInt = 6
        Me.pmFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.pmFreq.Location = New System.Drawing.Point(6, 34)
        Me.pmFreq.MaxVal = 500000.0R
        Me.pmFreq.MinStep = 0.0R
        Me.pmFreq.MinVal = 10.0R
        Me.pmFreq.Name = "pmFreq"
        Me.pmFreq.ShowUnit = True
        Me.pmFreq.Size = New System.Drawing.Size(192, 82)
        Me.pmFreq.TabIndex = 122
        Me.pmFreq.UnitLabel = "Hz"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label36.Location = New System.Drawing.Point(4, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(112, 13)
        Me.Label36.TabIndex = 121
        Me.Label36.Text = "Modulation Frequency"
        '
        'btnRFOnOff10
        '
        Me.btnRFOnOff10.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff10.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff10.Name = "btnRFOnOff10"
        Me.btnRFOnOff10.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff10.TabIndex = 117
        Me.btnRFOnOff10.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff10, "Turns RF ON/OFF.")
        Me.btnRFOnOff10.UseVisualStyleBackColor = False
        '
        'btnPmStat
        '
        Me.btnPmStat.BackColor = System.Drawing.Color.OrangeRed
        Me.btnPmStat.Location = New System.Drawing.Point(386, 250)
        Me.btnPmStat.Name = "btnPmStat"
        Me.btnPmStat.Size = New System.Drawing.Size(76, 42)
        Me.btnPmStat.TabIndex = 12
        Me.btnPmStat.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnPmStat, "Start/Stop Phase Modulation.")
        Me.btnPmStat.UseVisualStyleBackColor = False
        '
        'CHIRP
        '
        Me.CHIRP.Controls.Add(Me.chirPanelCount)
        Me.CHIRP.Controls.Add(Me.chirpDirBOx)
        Me.CHIRP.Controls.Add(Me.chirPanelFreq)
        Me.CHIRP.Controls.Add(Me.chirpPanelSpan)
        Me.CHIRP.Controls.Add(Me.chirpPanelTime)
        Me.CHIRP.Controls.Add(Me.btnRFOnOff9)
        Me.CHIRP.Controls.Add(Me.btnChirpStart)
        Me.CHIRP.Location = New System.Drawing.Point(4, 25)
        Me.CHIRP.Name = "CHIRP"
        Me.CHIRP.Padding = New System.Windows.Forms.Padding(3)
        Me.CHIRP.Size = New System.Drawing.Size(631, 305)
        Me.CHIRP.TabIndex = 4
        Me.CHIRP.Text = "CHIRP"
        Me.CHIRP.UseVisualStyleBackColor = True
        '
        'chirPanelCount
        '
        Me.chirPanelCount.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.chirPanelCount.Controls.Add(Me.chirpCountInf)
        Me.chirPanelCount.Controls.Add(Me.chirpCount)
        Me.chirPanelCount.Controls.Add(Me.Label43)
        Me.chirPanelCount.Location = New System.Drawing.Point(431, 151)
        Me.chirPanelCount.Name = "chirPanelCount"
        Me.chirPanelCount.Size = New System.Drawing.Size(154, 66)
        Me.chirPanelCount.TabIndex = 122
        '
        'chirpCountInf
        '
        Me.chirpCountInf.AutoSize = True
        Me.chirpCountInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chirpCountInf.Location = New System.Drawing.Point(78, 34)
        Me.chirpCountInf.Name = "chirpCountInf"
        Me.chirpCountInf.Size = New System.Drawing.Size(62, 19)
        Me.chirpCountInf.TabIndex = 2
        Me.chirpCountInf.Text = "Infinite"
        Me.chirpCountInf.UseVisualStyleBackColor = True
        '
        'chirpCount
        '
        Me.chirpCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chirpCount.Location = New System.Drawing.Point(78, 3)
        Me.chirpCount.Name = "chirpCount"
        Me.chirpCount.Size = New System.Drawing.Size(59, 21)
        Me.chirpCount.TabIndex = 1
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(3, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 15)
        Me.Label43.TabIndex = 0
        Me.Label43.Text = "Repetitions"
        '
        'chirpDirBOx
        '
        Me.chirpDirBOx.Controls.Add(Me.chirpBiDir)
        Me.chirpDirBOx.Controls.Add(Me.chirpDirUp)
        Me.chirpDirBOx.Controls.Add(Me.chirpDirDown)
        Me.chirpDirBOx.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chirpDirBOx.Location = New System.Drawing.Point(311, 151)
        Me.chirpDirBOx.Name = "chirpDirBOx"
        Me.chirpDirBOx.Size = New System.Drawing.Size(101, 91)
        Me.chirpDirBOx.TabIndex = 121
        Me.chirpDirBOx.TabStop = False
        Me.chirpDirBOx.Text = "Direction"
        '
        'chirpBiDir
        '
        Me.chirpBiDir.AutoSize = True
        Me.chirpBiDir.Location = New System.Drawing.Point(6, 68)
        Me.chirpBiDir.Name = "chirpBiDir"
        Me.chirpBiDir.Size = New System.Drawing.Size(94, 19)
        Me.chirpBiDir.TabIndex = 2
        Me.chirpBiDir.Text = "Bidirectional"
        Me.chirpBiDir.UseVisualStyleBackColor = True
        '
        'chirpDirUp
        '
        Me.chirpDirUp.AutoSize = True
        Me.chirpDirUp.Checked = True
        Me.chirpDirUp.Location = New System.Drawing.Point(6, 42)
        Me.chirpDirUp.Name = "chirpDirUp"
        Me.chirpDirUp.Size = New System.Drawing.Size(41, 19)
        Me.chirpDirUp.TabIndex = 1
        Me.chirpDirUp.TabStop = True
        Me.chirpDirUp.Text = "Up"
        Me.chirpDirUp.UseVisualStyleBackColor = True
        '
        'chirpDirDown
        '
        Me.chirpDirDown.AutoSize = True
        Me.chirpDirDown.Location = New System.Drawing.Point(7, 17)
        Me.chirpDirDown.Name = "chirpDirDown"
        Me.chirpDirDown.Size = New System.Drawing.Size(57, 19)
        Me.chirpDirDown.TabIndex = 0
        Me.chirpDirDown.TabStop = True
        Me.chirpDirDown.Text = "Down"
        Me.chirpDirDown.UseVisualStyleBackColor = True
        '
        'chirPanelFreq
        '
        Me.chirPanelFreq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.chirPanelFreq.Controls.Add(Me.Label42)
        Me.chirPanelFreq.Controls.Add(Me.ChirpCenterFreq)
        Me.chirPanelFreq.Location = New System.Drawing.Point(6, 6)
        Me.chirPanelFreq.Name = "chirPanelFreq"
        Me.chirPanelFreq.Size = New System.Drawing.Size(291, 130)
        Me.chirPanelFreq.TabIndex = 120
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(4, 18)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(91, 13)
        Me.Label42.TabIndex = 3
        Me.Label42.Text = "Center Frequency"
        '
        'ChirpCenterFreq
        '
        Me.ChirpCenterFreq.AutoSize = True
        Me.ChirpCenterFreq.DigitsFrac = 3
        Me.ChirpCenterFreq.DigitsInt = 5
        Me.ChirpCenterFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChirpCenterFreq.Location = New System.Drawing.Point(6, 34)
        Me.ChirpCenterFreq.MaxVal = 99999.999R
        Me.ChirpCenterFreq.MinStep = 0.001R
        Me.ChirpCenterFreq.MinVal = 0.001R
        Me.ChirpCenterFreq.Name = "ChirpCenterFreq"
        Me.ChirpCenterFreq.ShowUnit = True
        Me.ChirpCenterFreq.Size = New System.Drawing.Size(275, 82)
        Me.ChirpCenterFreq.TabIndex = 2
        Me.ChirpCenterFreq.UnitLabel = "MHz"
        '
        'chirpPanelSpan
        '
        Me.chirpPanelSpan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.chirpPanelSpan.Controls.Add(Me.Span)
        Me.chirpPanelSpan.Controls.Add(Me.ChirpFreqSpan)
        Me.chirpPanelSpan.Location = New System.Drawing.Point(6, 151)
        Me.chirpPanelSpan.Name = "chirpPanelSpan"
        Me.chirpPanelSpan.Size = New System.Drawing.Size(291, 130)
        Me.chirpPanelSpan.TabIndex = 119
        '
        'Span
        '
        Me.Span.AutoSize = True
        Me.Span.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Span.Location = New System.Drawing.Point(4, 18)
        Me.Span.Name = "Span"
        Me.Span.Size = New System.Drawing.Size(32, 13)
        Me.Span.TabIndex = 4
        Me.Span.Text = "Span"
        '
        'ChirpFreqSpan
        '
        Me.ChirpFreqSpan.AutoSize = True
        Me.ChirpFreqSpan.DigitsFrac = 3
        Me.ChirpFreqSpan.DigitsInt = 3
        Me.ChirpFreqSpan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChirpFreqSpan.Location = New System.Drawing.Point(6, 34)
        Me.ChirpFreqSpan.MaxVal = 999.999R
        Me.ChirpFreqSpan.MinStep = 0.0R
        Me.ChirpFreqSpan.MinVal = 0.001R
        Me.ChirpFreqSpan.Name = "ChirpFreqSpan"
        Me.ChirpFreqSpan.ShowUnit = True
        Me.ChirpFreqSpan.Size = New System.Drawing.Size(219, 82)
        Me.ChirpFreqSpan.TabIndex = 3
        Me.ChirpFreqSpan.UnitLabel = "MHz"
        '
        'chirpPanelTime
        '
        Me.chirpPanelTime.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.chirpPanelTime.Controls.Add(Me.chirTimeUnitSwitch)
        Me.chirpPanelTime.Controls.Add(Me.Label41)
        Me.chirpPanelTime.Controls.Add(Me.ChirpSweTime)
        Me.chirpPanelTime.Location = New System.Drawing.Point(303, 6)
        Me.chirpPanelTime.Name = "chirpPanelTime"
        Me.chirpPanelTime.Size = New System.Drawing.Size(301, 130)
        Me.chirpPanelTime.TabIndex = 118
        '
        'chirTimeUnitSwitch
        '
        Me.chirTimeUnitSwitch.Location = New System.Drawing.Point(250, 63)
        Me.chirTimeUnitSwitch.Name = "chirTimeUnitSwitch"
        Me.chirTimeUnitSwitch.Size = New System.Drawing.Size(44, 23)
        Me.chirTimeUnitSwitch.TabIndex = 20
        Me.chirTimeUnitSwitch.Text = "ms"
        Me.chirTimeUnitSwitch.UseVisualStyleBackColor = True
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(4, 18)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(57, 13)
        Me.Label41.TabIndex = 19
        Me.Label41.Text = "Chirp Time"
        '
        'ChirpSweTime
        '
        Me.ChirpSweTime.DigitsFrac = 4
        Me.ChirpSweTime.DigitsInt = 4
        Me.ChirpSweTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.ChirpSweTime.Location = New System.Drawing.Point(6, 34)
        Me.ChirpSweTime.MaxVal = 9999.9999R
        Me.ChirpSweTime.MinStep = 0.0R
        Me.ChirpSweTime.MinVal = 0.0001R
        Me.ChirpSweTime.Name = "ChirpSweTime"
        Me.ChirpSweTime.Size = New System.Drawing.Size(240, 82)
        Me.ChirpSweTime.TabIndex = 18
        Me.ChirpSweTime.UnitLabel = "us"
        '
        'btnRFOnOff9
        '
        Me.btnRFOnOff9.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff9.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff9.Name = "btnRFOnOff9"
        Me.btnRFOnOff9.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff9.TabIndex = 117
        Me.btnRFOnOff9.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff9, "Turns RF ON/OFF.")
        Me.btnRFOnOff9.UseVisualStyleBackColor = False
        '
        'btnChirpStart
        '
        Me.btnChirpStart.BackColor = System.Drawing.Color.OrangeRed
        Me.btnChirpStart.Location = New System.Drawing.Point(386, 250)
        Me.btnChirpStart.Name = "btnChirpStart"
        Me.btnChirpStart.Size = New System.Drawing.Size(76, 42)
        Me.btnChirpStart.TabIndex = 12
        Me.btnChirpStart.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnChirpStart, "Start/Stop Chirps")
        Me.btnChirpStart.UseVisualStyleBackColor = False
        '
        'VOR
        '
        Me.VOR.Controls.Add(Me.Panel3)
        Me.VOR.Controls.Add(Me.btnRFOnOff6)
        Me.VOR.Controls.Add(Me.btnVORstart)
        Me.VOR.Controls.Add(Me.GroupBox18)
        Me.VOR.Location = New System.Drawing.Point(4, 25)
        Me.VOR.Name = "VOR"
        Me.VOR.Padding = New System.Windows.Forms.Padding(3)
        Me.VOR.Size = New System.Drawing.Size(631, 305)
        Me.VOR.TabIndex = 2
        Me.VOR.Text = "VOR"
        Me.VOR.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.Label31)
        Me.Panel3.Controls.Add(Me.Apc_VorBear)
        Me.Panel3.Controls.Add(Me.Label30)
        Me.Panel3.Controls.Add(Me.Label33)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.Apc_VorAm1)
        Me.Panel3.Controls.Add(Me.Apc_VorAm0)
        Me.Panel3.Controls.Add(Me.Apc_VorFm)
        Me.Panel3.Location = New System.Drawing.Point(6, 15)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(291, 260)
        Me.Panel3.TabIndex = 131
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(166, 18)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(51, 13)
        Me.Label31.TabIndex = 127
        Me.Label31.Text = "FM Index"
        '
        'Apc_VorBear
        '
        Me.Apc_VorBear.DigitGroup = True
        Me.Apc_VorBear.DigitsInt = 3
        Me.Apc_VorBear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apc_VorBear.Location = New System.Drawing.Point(6, 34)
        Me.Apc_VorBear.MaxVal = 360.0R
        Me.Apc_VorBear.MinStep = 1.0R
        Me.Apc_VorBear.MinVal = 0R
        Me.Apc_VorBear.Name = "Apc_VorBear"
        Me.Apc_VorBear.ShowUnit = True
        Me.Apc_VorBear.Size = New System.Drawing.Size(111, 82)
        Me.Apc_VorBear.TabIndex = 128
        Me.Apc_VorBear.UnitLabel = "Deg"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(166, 133)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(98, 13)
        Me.Label30.TabIndex = 125
        Me.Label30.Text = "9960 Hz AM Depth"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(4, 18)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(43, 13)
        Me.Label33.TabIndex = 129
        Me.Label33.Text = "Bearing"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(4, 133)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(86, 13)
        Me.Label28.TabIndex = 123
        Me.Label28.Text = "30 Hz AM Depth"
        '
        'Apc_VorAm1
        '
        Me.Apc_VorAm1.DigitGroup = True
        Me.Apc_VorAm1.DigitsFrac = 1
        Me.Apc_VorAm1.DigitsInt = 2
        Me.Apc_VorAm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apc_VorAm1.Location = New System.Drawing.Point(169, 159)
        Me.Apc_VorAm1.MaxVal = 40.0R
        Me.Apc_VorAm1.MinStep = 0.1R
        Me.Apc_VorAm1.MinVal = 20.0R
        Me.Apc_VorAm1.Name = "Apc_VorAm1"
        Me.Apc_VorAm1.ShowUnit = True
        Me.Apc_VorAm1.Size = New System.Drawing.Size(115, 82)
        Me.Apc_VorAm1.TabIndex = 124
        Me.Apc_VorAm1.UnitLabel = "%"
        '
        'Apc_VorAm0
        '
        Me.Apc_VorAm0.DigitGroup = True
        Me.Apc_VorAm0.DigitsFrac = 1
        Me.Apc_VorAm0.DigitsInt = 2
        Me.Apc_VorAm0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apc_VorAm0.Location = New System.Drawing.Point(7, 159)
        Me.Apc_VorAm0.MaxVal = 40.0R
        Me.Apc_VorAm0.MinStep = 0.1R
        Me.Apc_VorAm0.MinVal = 20.0R
        Me.Apc_VorAm0.Name = "Apc_VorAm0"
        Me.Apc_VorAm0.ShowUnit = True
        Me.Apc_VorAm0.Size = New System.Drawing.Size(115, 82)
        Me.Apc_VorAm0.TabIndex = 120
        Me.Apc_VorAm0.UnitLabel = "%"
        '
        'Apc_VorFm
        '
        Me.Apc_VorFm.DigitGroup = True
        Me.Apc_VorFm.DigitsFrac = 1
        Me.Apc_VorFm.DigitsInt = 2
        Me.Apc_VorFm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apc_VorFm.Location = New System.Drawing.Point(169, 34)
        Me.Apc_VorFm.MaxVal = 17.0R
        Me.Apc_VorFm.MinStep = 0.1R
        Me.Apc_VorFm.MinVal = 15.0R
        Me.Apc_VorFm.Name = "Apc_VorFm"
        Me.Apc_VorFm.ShowUnit = True
        Me.Apc_VorFm.Size = New System.Drawing.Size(100, 82)
        Me.Apc_VorFm.TabIndex = 126
        Me.Apc_VorFm.UnitLabel = Nothing
        '
        'btnRFOnOff6
        '
        Me.btnRFOnOff6.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff6.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff6.Name = "btnRFOnOff6"
        Me.btnRFOnOff6.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff6.TabIndex = 130
        Me.btnRFOnOff6.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff6, "Turns RF ON/OFF.")
        Me.btnRFOnOff6.UseVisualStyleBackColor = False
        '
        'btnVORstart
        '
        Me.btnVORstart.BackColor = System.Drawing.Color.OrangeRed
        Me.btnVORstart.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
        Me.btnVORstart.Location = New System.Drawing.Point(386, 250)
        Me.btnVORstart.Name = "btnVORstart"
        Me.btnVORstart.Size = New System.Drawing.Size(76, 42)
        Me.btnVORstart.TabIndex = 128
        Me.btnVORstart.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnVORstart, "Perform VOR test")
        Me.btnVORstart.UseVisualStyleBackColor = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.rbVorTest2)
        Me.GroupBox18.Controls.Add(Me.rbVorTest1)
        Me.GroupBox18.Controls.Add(Me.rbVorWest)
        Me.GroupBox18.Controls.Add(Me.rbVorEast)
        Me.GroupBox18.Controls.Add(Me.rbVorSouth)
        Me.GroupBox18.Controls.Add(Me.rbVorMan)
        Me.GroupBox18.Controls.Add(Me.rbVorNorth)
        Me.GroupBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox18.Location = New System.Drawing.Point(322, 6)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(149, 212)
        Me.GroupBox18.TabIndex = 122
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Mode"
        '
        'rbVorTest2
        '
        Me.rbVorTest2.AutoSize = True
        Me.rbVorTest2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorTest2.Location = New System.Drawing.Point(6, 89)
        Me.rbVorTest2.Name = "rbVorTest2"
        Me.rbVorTest2.Size = New System.Drawing.Size(110, 17)
        Me.rbVorTest2.TabIndex = 127
        Me.rbVorTest2.Text = "Modulation Test 2"
        Me.rbVorTest2.UseVisualStyleBackColor = True
        '
        'rbVorTest1
        '
        Me.rbVorTest1.AutoSize = True
        Me.rbVorTest1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorTest1.Location = New System.Drawing.Point(6, 66)
        Me.rbVorTest1.Name = "rbVorTest1"
        Me.rbVorTest1.Size = New System.Drawing.Size(110, 17)
        Me.rbVorTest1.TabIndex = 126
        Me.rbVorTest1.Text = "Modulation Test 1"
        Me.rbVorTest1.UseVisualStyleBackColor = True
        '
        'rbVorWest
        '
        Me.rbVorWest.AutoSize = True
        Me.rbVorWest.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorWest.Location = New System.Drawing.Point(6, 179)
        Me.rbVorWest.Name = "rbVorWest"
        Me.rbVorWest.Size = New System.Drawing.Size(120, 17)
        Me.rbVorWest.TabIndex = 125
        Me.rbVorWest.Text = "270° (Bearing West)"
        Me.rbVorWest.UseVisualStyleBackColor = True
        '
        'rbVorEast
        '
        Me.rbVorEast.AutoSize = True
        Me.rbVorEast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorEast.Location = New System.Drawing.Point(6, 156)
        Me.rbVorEast.Name = "rbVorEast"
        Me.rbVorEast.Size = New System.Drawing.Size(110, 17)
        Me.rbVorEast.TabIndex = 124
        Me.rbVorEast.Text = "90° (Bearing East)"
        Me.rbVorEast.UseVisualStyleBackColor = True
        '
        'rbVorSouth
        '
        Me.rbVorSouth.AutoSize = True
        Me.rbVorSouth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorSouth.Location = New System.Drawing.Point(6, 133)
        Me.rbVorSouth.Name = "rbVorSouth"
        Me.rbVorSouth.Size = New System.Drawing.Size(123, 17)
        Me.rbVorSouth.TabIndex = 123
        Me.rbVorSouth.Text = "180° (Bearing South)"
        Me.rbVorSouth.UseVisualStyleBackColor = True
        '
        'rbVorMan
        '
        Me.rbVorMan.AutoSize = True
        Me.rbVorMan.Checked = True
        Me.rbVorMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorMan.Location = New System.Drawing.Point(6, 43)
        Me.rbVorMan.Name = "rbVorMan"
        Me.rbVorMan.Size = New System.Drawing.Size(60, 17)
        Me.rbVorMan.TabIndex = 122
        Me.rbVorMan.TabStop = True
        Me.rbVorMan.Text = "Manual"
        Me.rbVorMan.UseVisualStyleBackColor = True
        '
        'rbVorNorth
        '
        Me.rbVorNorth.AutoSize = True
        Me.rbVorNorth.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbVorNorth.Location = New System.Drawing.Point(6, 110)
        Me.rbVorNorth.Name = "rbVorNorth"
        Me.rbVorNorth.Size = New System.Drawing.Size(109, 17)
        Me.rbVorNorth.TabIndex = 121
        Me.rbVorNorth.Text = "0° (Bearing North)"
        Me.rbVorNorth.UseVisualStyleBackColor = True
        '
        'ILS
        '
        Me.ILS.Controls.Add(Me.Panel2)
        Me.ILS.Controls.Add(Me.btnRFOnOff7)
        Me.ILS.Controls.Add(Me.GroupBox21)
        Me.ILS.Controls.Add(Me.GroupBox20)
        Me.ILS.Controls.Add(Me.ILSstart)
        Me.ILS.Controls.Add(Me.GroupBox19)
        Me.ILS.Location = New System.Drawing.Point(4, 25)
        Me.ILS.Name = "ILS"
        Me.ILS.Padding = New System.Windows.Forms.Padding(3)
        Me.ILS.Size = New System.Drawing.Size(631, 305)
        Me.ILS.TabIndex = 3
        Me.ILS.Text = "ILS "
        Me.ILS.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Apc_IlsAm0)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Apc_IlsAm1)
        Me.Panel2.Location = New System.Drawing.Point(20, 145)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(358, 130)
        Me.Panel2.TabIndex = 136
        '
        'Apc_IlsAm0
        '
        Me.Apc_IlsAm0.DigitGroup = True
        Me.Apc_IlsAm0.DigitsFrac = 2
        Me.Apc_IlsAm0.DigitsInt = 2
        Me.Apc_IlsAm0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apc_IlsAm0.Location = New System.Drawing.Point(6, 34)
        Me.Apc_IlsAm0.MaxVal = 48.75R
        Me.Apc_IlsAm0.MinStep = 0.01R
        Me.Apc_IlsAm0.MinVal = 0R
        Me.Apc_IlsAm0.Name = "Apc_IlsAm0"
        Me.Apc_IlsAm0.ShowUnit = True
        Me.Apc_IlsAm0.Size = New System.Drawing.Size(143, 82)
        Me.Apc_IlsAm0.TabIndex = 124
        Me.Apc_IlsAm0.UnitLabel = "%"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(191, 18)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(92, 13)
        Me.Label35.TabIndex = 127
        Me.Label35.Text = "150 Hz AM Depth"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(4, 18)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(86, 13)
        Me.Label39.TabIndex = 125
        Me.Label39.Text = "90 Hz AM Depth"
        '
        'Apc_IlsAm1
        '
        Me.Apc_IlsAm1.DigitGroup = True
        Me.Apc_IlsAm1.DigitsFrac = 2
        Me.Apc_IlsAm1.DigitsInt = 2
        Me.Apc_IlsAm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Apc_IlsAm1.Location = New System.Drawing.Point(193, 34)
        Me.Apc_IlsAm1.MaxVal = 48.75R
        Me.Apc_IlsAm1.MinStep = 0.01R
        Me.Apc_IlsAm1.MinVal = 0R
        Me.Apc_IlsAm1.Name = "Apc_IlsAm1"
        Me.Apc_IlsAm1.ShowUnit = True
        Me.Apc_IlsAm1.Size = New System.Drawing.Size(143, 82)
        Me.Apc_IlsAm1.TabIndex = 126
        Me.Apc_IlsAm1.UnitLabel = "%"
        '
        'btnRFOnOff7
        '
        Me.btnRFOnOff7.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff7.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff7.Name = "btnRFOnOff7"
        Me.btnRFOnOff7.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff7.TabIndex = 135
        Me.btnRFOnOff7.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff7, "Turns RF ON/OFF.")
        Me.btnRFOnOff7.UseVisualStyleBackColor = False
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.rbIlsGs)
        Me.GroupBox21.Controls.Add(Me.rbIlsLoc)
        Me.GroupBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox21.Location = New System.Drawing.Point(429, 10)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(172, 118)
        Me.GroupBox21.TabIndex = 134
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Select ILS mode"
        '
        'rbIlsGs
        '
        Me.rbIlsGs.AutoSize = True
        Me.rbIlsGs.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbIlsGs.Location = New System.Drawing.Point(20, 65)
        Me.rbIlsGs.Name = "rbIlsGs"
        Me.rbIlsGs.Size = New System.Drawing.Size(71, 17)
        Me.rbIlsGs.TabIndex = 124
        Me.rbIlsGs.Text = "GlidePath"
        Me.rbIlsGs.UseVisualStyleBackColor = True
        '
        'rbIlsLoc
        '
        Me.rbIlsLoc.AutoSize = True
        Me.rbIlsLoc.Checked = True
        Me.rbIlsLoc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbIlsLoc.Location = New System.Drawing.Point(20, 32)
        Me.rbIlsLoc.Name = "rbIlsLoc"
        Me.rbIlsLoc.Size = New System.Drawing.Size(67, 17)
        Me.rbIlsLoc.TabIndex = 123
        Me.rbIlsLoc.TabStop = True
        Me.rbIlsLoc.Text = "Localizer"
        Me.rbIlsLoc.UseVisualStyleBackColor = True
        '
        'GroupBox20
        '
        Me.GroupBox20.Controls.Add(Me.rbLocFlag)
        Me.GroupBox20.Controls.Add(Me.rbLocRight)
        Me.GroupBox20.Controls.Add(Me.rbLocLeft)
        Me.GroupBox20.Controls.Add(Me.rbLocMan)
        Me.GroupBox20.Controls.Add(Me.rbLocCenterline)
        Me.GroupBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox20.Location = New System.Drawing.Point(20, 10)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(172, 118)
        Me.GroupBox20.TabIndex = 131
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Localizer Settings"
        '
        'rbLocFlag
        '
        Me.rbLocFlag.AutoSize = True
        Me.rbLocFlag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.rbLocFlag.Location = New System.Drawing.Point(94, 96)
        Me.rbLocFlag.Name = "rbLocFlag"
    End Sub

#End Region
End Class

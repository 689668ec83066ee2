Option Strict Off
Option Explicit On
Imports System
Imports System.Diagnostics
Imports System.IO

Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()

        '
        'apPowStop
        '
        Me.apPowStop.MaxVal = 1
        Me.apPowStop.MinStep = 0
        Me.apPowStop.MinVal = 0
        Me.apPowStop.Name = "apPowStop"
        Me.apPowStop.ShowUnit = True
        Me.apPowStop.Size = New System.Drawing.Size(184, 82)
        Me.apPowStop.TabIndex = 119
        Me.apPowStop.UnitLabel = "dBm"
        Me.apPowStop.UseSign = True
        '
        'apPowStar
        '
        Me.apPowStar.DigitsFrac = 1
        Me.apPowStar.DigitsInt = 3
        Me.apPowStar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apPowStar.Location = New System.Drawing.Point(9, 18)
        Me.apPowStar.MaxVal = 1
        Me.apPowStar.MinStep = 0
        Me.apPowStar.MinVal = 0
        Me.apPowStar.Name = "apPowStar"
        Me.apPowStar.ShowUnit = True
        Me.apPowStar.Size = New System.Drawing.Size(184, 82)
        Me.apPowStar.TabIndex = 118
        Me.apPowStar.UnitLabel = "dBm"
        Me.apPowStar.UseSign = True
        '
        'gbAlcSwePow
        '
        Me.gbAlcSwePow.Controls.Add(Me.rbAlcOff_SwePow)
        Me.gbAlcSwePow.Controls.Add(Me.rbAlcHold_SwePow)
        Me.gbAlcSwePow.Controls.Add(Me.rbAlcOn_SwePow)
        Me.gbAlcSwePow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbAlcSwePow.Location = New System.Drawing.Point(521, 118)
        Me.gbAlcSwePow.Name = "gbAlcSwePow"
        Me.gbAlcSwePow.Size = New System.Drawing.Size(73, 86)
        Me.gbAlcSwePow.TabIndex = 114
        Me.gbAlcSwePow.TabStop = False
        Me.gbAlcSwePow.Text = "ALC Mode"
        '
        'rbAlcOff_SwePow
        '
        Me.rbAlcOff_SwePow.AutoSize = True
        Me.rbAlcOff_SwePow.Location = New System.Drawing.Point(6, 65)
        Me.rbAlcOff_SwePow.Name = "rbAlcOff_SwePow"
        Me.rbAlcOff_SwePow.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcOff_SwePow.TabIndex = 2
        Me.rbAlcOff_SwePow.Text = "Off"
        Me.rbAlcOff_SwePow.UseVisualStyleBackColor = True
        '
        'rbAlcHold_SwePow
        '
        Me.rbAlcHold_SwePow.AutoSize = True
        Me.rbAlcHold_SwePow.Checked = True
        Me.rbAlcHold_SwePow.Location = New System.Drawing.Point(6, 42)
        Me.rbAlcHold_SwePow.Name = "rbAlcHold_SwePow"
        Me.rbAlcHold_SwePow.Size = New System.Drawing.Size(47, 17)
        Me.rbAlcHold_SwePow.TabIndex = 1
        Me.rbAlcHold_SwePow.TabStop = True
        Me.rbAlcHold_SwePow.Text = "Hold"
        Me.rbAlcHold_SwePow.UseVisualStyleBackColor = True
        '
        'rbAlcOn_SwePow
        '
        Me.rbAlcOn_SwePow.AutoSize = True
        Me.rbAlcOn_SwePow.Location = New System.Drawing.Point(6, 19)
        Me.rbAlcOn_SwePow.Name = "rbAlcOn_SwePow"
        Me.rbAlcOn_SwePow.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcOn_SwePow.TabIndex = 0
        Me.rbAlcOn_SwePow.Text = "On"
        Me.rbAlcOn_SwePow.UseVisualStyleBackColor = True
        '
        'btnRFOnOff2
        '
        Me.btnRFOnOff2.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff2.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff2.Name = "btnRFOnOff2"
        Me.btnRFOnOff2.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff2.TabIndex = 98
        Me.btnRFOnOff2.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff2, "Turns RF ON/OFF.")
        Me.btnRFOnOff2.UseVisualStyleBackColor = False
        '
        'cbSweDelAuto_tbPow
        '
        Me.cbSweDelAuto_tbPow.AutoSize = True
        Me.cbSweDelAuto_tbPow.Checked = True
        Me.cbSweDelAuto_tbPow.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbSweDelAuto_tbPow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbSweDelAuto_tbPow.Location = New System.Drawing.Point(470, 186)
        Me.cbSweDelAuto_tbPow.Name = "cbSweDelAuto_tbPow"
        Me.cbSweDelAuto_tbPow.Size = New System.Drawing.Size(48, 17)
        Me.cbSweDelAuto_tbPow.TabIndex = 97
        Me.cbSweDelAuto_tbPow.Text = "Auto"
        Me.cbSweDelAuto_tbPow.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label7.Location = New System.Drawing.Point(444, 187)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(20, 13)
        Me.Label7.TabIndex = 96
        Me.Label7.Text = "ms"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label8.Location = New System.Drawing.Point(342, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 13)
        Me.Label8.TabIndex = 95
        Me.Label8.Text = "Off Time"
        '
        'PwSwOfTi
        '
        Me.PwSwOfTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PwSwOfTi.Location = New System.Drawing.Point(395, 184)
        Me.PwSwOfTi.Name = "PwSwOfTi"
        Me.PwSwOfTi.ReadOnly = True
        Me.PwSwOfTi.Size = New System.Drawing.Size(43, 20)
        Me.PwSwOfTi.TabIndex = 94
        Me.PwSwOfTi.Text = "0"
        Me.ToolTip1.SetToolTip(Me.PwSwOfTi, "Off time between sweep points. The total time spent on a sweep point is Dwell ti" & _
                "me + Off time.")
        '
        'lblpt_unit
        '
        Me.lblpt_unit.AutoSize = True
        Me.lblpt_unit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblpt_unit.Location = New System.Drawing.Point(444, 161)
        Me.lblpt_unit.Name = "lblpt_unit"
        Me.lblpt_unit.Size = New System.Drawing.Size(20, 13)
        Me.lblpt_unit.TabIndex = 91
        Me.lblpt_unit.Text = "ms"
        '
        'btnpsweep
        '
        Me.btnpsweep.BackColor = System.Drawing.Color.OrangeRed
        Me.btnpsweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnpsweep.Location = New System.Drawing.Point(6, 234)
        Me.btnpsweep.Name = "btnpsweep"
        Me.btnpsweep.Size = New System.Drawing.Size(128, 65)
        Me.btnpsweep.TabIndex = 83
        Me.btnpsweep.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnpsweep, "Start/Stop Power Sweep.")
        Me.btnpsweep.UseVisualStyleBackColor = False
        '
        'lblpstep
        '
        Me.lblpstep.AutoSize = True
        Me.lblpstep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpstep.Location = New System.Drawing.Point(353, 135)
        Me.lblpstep.Name = "lblpstep"
        Me.lblpstep.Size = New System.Drawing.Size(36, 13)
        Me.lblpstep.TabIndex = 84
        Me.lblpstep.Text = "Points"
        '
        'lblpt
        '
        Me.lblpt.AutoSize = True
        Me.lblpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblpt.Location = New System.Drawing.Point(330, 161)
        Me.lblpt.Name = "lblpt"
        Me.lblpt.Size = New System.Drawing.Size(59, 13)
        Me.lblpt.TabIndex = 87
        Me.lblpt.Text = "Dwell Time"
        '
        'PwSwDwTi
        '
        Me.PwSwDwTi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PwSwDwTi.Location = New System.Drawing.Point(395, 158)
        Me.PwSwDwTi.Name = "PwSwDwTi"
        Me.PwSwDwTi.Size = New System.Drawing.Size(43, 20)
        Me.PwSwDwTi.TabIndex = 80
        Me.PwSwDwTi.Text = "1"
        '
        'lblpstop
        '
        Me.lblpstop.AutoSize = True
        Me.lblpstop.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpstop.Location = New System.Drawing.Point(6, 103)
        Me.lblpstop.Name = "lblpstop"
        Me.lblpstop.Size = New System.Drawing.Size(62, 13)
        Me.lblpstop.TabIndex = 85
        Me.lblpstop.Text = "Stop Power"
        '
        'gbprepetitionmode
        '
        Me.gbprepetitionmode.Controls.Add(Me.PwSwInf)
        Me.gbprepetitionmode.Controls.Add(Me.PwSwRep)
        Me.gbprepetitionmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbprepetitionmode.Location = New System.Drawing.Point(333, 63)
        Me.gbprepetitionmode.Name = "gbprepetitionmode"
        Me.gbprepetitionmode.Size = New System.Drawing.Size(263, 44)
        Me.gbprepetitionmode.TabIndex = 82
        Me.gbprepetitionmode.TabStop = False
        Me.gbprepetitionmode.Text = "Repetitions"
        '
        'PwSwInf
        '
        Me.PwSwInf.AutoSize = True
        Me.PwSwInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PwSwInf.Location = New System.Drawing.Point(59, 20)
        Me.PwSwInf.Name = "PwSwInf"
        Me.PwSwInf.Size = New System.Drawing.Size(57, 17)
        Me.PwSwInf.TabIndex = 103
        Me.PwSwInf.Text = "Infinite"
        Me.PwSwInf.UseVisualStyleBackColor = True
        '
        'PwSwRep
        '
        Me.PwSwRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PwSwRep.Location = New System.Drawing.Point(7, 18)
        Me.PwSwRep.Name = "PwSwRep"
        Me.PwSwRep.Size = New System.Drawing.Size(46, 20)
        Me.PwSwRep.TabIndex = 102
        Me.PwSwRep.Text = "1"
        '
        'PwSwPo
        '
        Me.PwSwPo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.PwSwPo.Location = New System.Drawing.Point(395, 132)
        Me.PwSwPo.Name = "PwSwPo"
        Me.PwSwPo.Size = New System.Drawing.Size(43, 20)
        Me.PwSwPo.TabIndex = 79
        Me.PwSwPo.Text = "10"
        '
        'gbpsweepmode
        '
        Me.gbpsweepmode.Controls.Add(Me.rbplinear)
        Me.gbpsweepmode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbpsweepmode.Location = New System.Drawing.Point(333, 19)
        Me.gbpsweepmode.Name = "gbpsweepmode"
        Me.gbpsweepmode.Size = New System.Drawing.Size(263, 38)
        Me.gbpsweepmode.TabIndex = 81
        Me.gbpsweepmode.TabStop = False
        Me.gbpsweepmode.Text = "Sweep Mode"
        '
        'rbplinear
        '
        Me.rbplinear.AutoSize = True
        Me.rbplinear.Checked = True
        Me.rbplinear.Location = New System.Drawing.Point(7, 13)
        Me.rbplinear.Name = "rbplinear"
        Me.rbplinear.Size = New System.Drawing.Size(54, 17)
        Me.rbplinear.TabIndex = 9
        Me.rbplinear.TabStop = True
        Me.rbplinear.Text = "Linear"
        Me.rbplinear.UseVisualStyleBackColor = True
        '
        'lblpstart
        '
        Me.lblpstart.AutoSize = True
        Me.lblpstart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblpstart.Location = New System.Drawing.Point(6, 3)
        Me.lblpstart.Name = "lblpstart"
        Me.lblpstart.Size = New System.Drawing.Size(62, 13)
        Me.lblpstart.TabIndex = 86
        Me.lblpstart.Text = "Start Power"
        '
        'tblsweep
        '
        Me.tblsweep.Controls.Add(Me.gbAlcSweList)
        Me.tblsweep.Controls.Add(Me.btnListEditor)
        Me.tblsweep.Controls.Add(Me.btnRFOnOff3)
        Me.tblsweep.Controls.Add(Me.Label13)
        Me.tblsweep.Controls.Add(Me.Label12)
        Me.tblsweep.Controls.Add(Me.Label11)
        Me.tblsweep.Controls.Add(Me.TextBox5)
        Me.tblsweep.Controls.Add(Me.Label10)
        Me.tblsweep.Controls.Add(Me.tbLSweepRep)
        Me.tblsweep.Controls.Add(Me.TextBox1)
        Me.tblsweep.Controls.Add(Me.GroupBox7)
        Me.tblsweep.Controls.Add(Me.cbLSweepRepInf)
        Me.tblsweep.Controls.Add(Me.Label9)
        Me.tblsweep.Controls.Add(Me.GroupBox6)
        Me.tblsweep.Controls.Add(Me.btnLsweepSend)
        Me.tblsweep.Controls.Add(Me.btnLsweep)
        Me.tblsweep.Location = New System.Drawing.Point(4, 25)
        Me.tblsweep.Name = "tblsweep"
        Me.tblsweep.Padding = New System.Windows.Forms.Padding(3)
        Me.tblsweep.Size = New System.Drawing.Size(653, 305)
        Me.tblsweep.TabIndex = 2
        Me.tblsweep.Text = "LIST SWEEP"
        Me.tblsweep.UseVisualStyleBackColor = True
        '
        'gbAlcSweList
        '
        Me.gbAlcSweList.Controls.Add(Me.rbAlcOff_SweList)
        Me.gbAlcSweList.Controls.Add(Me.rbAlcHold_SweList)
        Me.gbAlcSweList.Controls.Add(Me.rbAlcOn_SweList)
        Me.gbAlcSweList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.gbAlcSweList.Location = New System.Drawing.Point(521, 118)
        Me.gbAlcSweList.Name = "gbAlcSweList"
        Me.gbAlcSweList.Size = New System.Drawing.Size(73, 86)
        Me.gbAlcSweList.TabIndex = 112
        Me.gbAlcSweList.TabStop = False
        Me.gbAlcSweList.Text = "ALC Mode"
        '
        'rbAlcOff_SweList
        '
        Me.rbAlcOff_SweList.AutoSize = True
        Me.rbAlcOff_SweList.Location = New System.Drawing.Point(6, 65)
        Me.rbAlcOff_SweList.Name = "rbAlcOff_SweList"
        Me.rbAlcOff_SweList.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcOff_SweList.TabIndex = 2
        Me.rbAlcOff_SweList.Text = "Off"
        Me.rbAlcOff_SweList.UseVisualStyleBackColor = True
        '
        'rbAlcHold_SweList
        '
        Me.rbAlcHold_SweList.AutoSize = True
        Me.rbAlcHold_SweList.Checked = True
        Me.rbAlcHold_SweList.Location = New System.Drawing.Point(6, 42)
        Me.rbAlcHold_SweList.Name = "rbAlcHold_SweList"
        Me.rbAlcHold_SweList.Size = New System.Drawing.Size(47, 17)
        Me.rbAlcHold_SweList.TabIndex = 1
        Me.rbAlcHold_SweList.TabStop = True
        Me.rbAlcHold_SweList.Text = "Hold"
        Me.rbAlcHold_SweList.UseVisualStyleBackColor = True
        '
        'rbAlcOn_SweList
        '
        Me.rbAlcOn_SweList.AutoSize = True
        Me.rbAlcOn_SweList.Location = New System.Drawing.Point(6, 19)
        Me.rbAlcOn_SweList.Name = "rbAlcOn_SweList"
        Me.rbAlcOn_SweList.Size = New System.Drawing.Size(39, 17)
        Me.rbAlcOn_SweList.TabIndex = 0
        Me.rbAlcOn_SweList.Text = "On"
        Me.rbAlcOn_SweList.UseVisualStyleBackColor = True
        '
        'btnListEditor
        '
        Me.btnListEditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnListEditor.Location = New System.Drawing.Point(324, 76)
        Me.btnListEditor.Name = "btnListEditor"
        Me.btnListEditor.Size = New System.Drawing.Size(128, 29)
        Me.btnListEditor.TabIndex = 111
        Me.btnListEditor.Text = "List Memory"
        Me.ToolTip1.SetToolTip(Me.btnListEditor, "Edit a list.")
        Me.btnListEditor.UseVisualStyleBackColor = True
        '
        'btnRFOnOff3
        '
        Me.btnRFOnOff3.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff3.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff3.Name = "btnRFOnOff3"
        Me.btnRFOnOff3.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff3.TabIndex = 109
        Me.btnRFOnOff3.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff3, "Turns RF ON/OFF.")
        Me.btnRFOnOff3.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(143, 147)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(175, 13)
        Me.Label13.TabIndex = 108
        Me.Label13.Text = "ms (If no off time entry in current list)"
        Me.Label13.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(143, 119)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(187, 13)
        Me.Label12.TabIndex = 107
        Me.Label12.Text = "ms (If no dwell time entry in current list)"
        Me.Label12.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(18, 119)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 13)
        Me.Label11.TabIndex = 104
        Me.Label11.Text = "Dwell Time"
        Me.Label11.Visible = False
        '
        'TextBox5
        '
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(84, 114)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.ReadOnly = True
        Me.TextBox5.Size = New System.Drawing.Size(53, 20)
        Me.TextBox5.TabIndex = 103
        Me.TextBox5.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(18, 147)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(47, 13)
        Me.Label10.TabIndex = 102
        Me.Label10.Text = "Off Time"
        Me.Label10.Visible = False
        '
        'tbLSweepRep
        '
        Me.tbLSweepRep.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbLSweepRep.Location = New System.Drawing.Point(84, 170)
        Me.tbLSweepRep.Name = "tbLSweepRep"
        Me.tbLSweepRep.Size = New System.Drawing.Size(53, 20)
        Me.tbLSweepRep.TabIndex = 101
        Me.tbLSweepRep.Text = "1"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(84, 142)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.Size = New System.Drawing.Size(53, 20)
        Me.TextBox1.TabIndex = 100
        Me.TextBox1.Visible = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cbPowModeList)
        Me.GroupBox7.Controls.Add(Me.cbFreqModeList)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox7.Location = New System.Drawing.Point(9, 11)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(120, 88)
        Me.GroupBox7.TabIndex = 99
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Swept Parameter"
        '
        'cbPowModeList
        '
        Me.cbPowModeList.AutoSize = True
        Me.cbPowModeList.Checked = True
        Me.cbPowModeList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbPowModeList.Location = New System.Drawing.Point(6, 42)
        Me.cbPowModeList.Name = "cbPowModeList"
        Me.cbPowModeList.Size = New System.Drawing.Size(56, 17)
        Me.cbPowModeList.TabIndex = 1
        Me.cbPowModeList.Text = "Power"
        Me.cbPowModeList.UseVisualStyleBackColor = True
        '
        'cbFreqModeList
        '
        Me.cbFreqModeList.AutoSize = True
        Me.cbFreqModeList.Checked = True
        Me.cbFreqModeList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbFreqModeList.Location = New System.Drawing.Point(6, 19)
        Me.cbFreqModeList.Name = "cbFreqModeList"
        Me.cbFreqModeList.Size = New System.Drawing.Size(76, 17)
        Me.cbFreqModeList.TabIndex = 0
        Me.cbFreqModeList.Text = "Frequency"
        Me.cbFreqModeList.UseVisualStyleBackColor = True
        '
        'cbLSweepRepInf
        '
        Me.cbLSweepRepInf.AutoSize = True
        Me.cbLSweepRepInf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.cbLSweepRepInf.Location = New System.Drawing.Point(169, 174)
        Me.cbLSweepRepInf.Name = "cbLSweepRepInf"
        Me.cbLSweepRepInf.Size = New System.Drawing.Size(57, 17)
        Me.cbLSweepRepInf.TabIndex = 98
        Me.cbLSweepRepInf.Text = "Infinite"
        Me.cbLSweepRepInf.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(18, 173)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 89
        Me.Label9.Text = "Repetitions"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.rbLsweepRand)
        Me.GroupBox6.Controls.Add(Me.rbLsweepUp)
        Me.GroupBox6.Controls.Add(Me.rbLsweepDown)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox6.Location = New System.Drawing.Point(135, 11)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(119, 88)
        Me.GroupBox6.TabIndex = 86
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Indexing"
        '
        'rbLsweepRand
        '
        Me.rbLsweepRand.AutoSize = True
        Me.rbLsweepRand.Location = New System.Drawing.Point(6, 65)
        Me.rbLsweepRand.Name = "rbLsweepRand"
        Me.rbLsweepRand.Size = New System.Drawing.Size(65, 17)
        Me.rbLsweepRand.TabIndex = 87
        Me.rbLsweepRand.TabStop = True
        Me.rbLsweepRand.Text = "Random"
        Me.rbLsweepRand.UseVisualStyleBackColor = True
        '
        'rbLsweepUp
        '
        Me.rbLsweepUp.AutoSize = True
        Me.rbLsweepUp.Checked = True
        Me.rbLsweepUp.Location = New System.Drawing.Point(6, 19)
        Me.rbLsweepUp.Name = "rbLsweepUp"
        Me.rbLsweepUp.Size = New System.Drawing.Size(39, 17)
        Me.rbLsweepUp.TabIndex = 9
        Me.rbLsweepUp.TabStop = True
        Me.rbLsweepUp.Text = "Up"
        Me.rbLsweepUp.UseVisualStyleBackColor = True
        '
        'rbLsweepDown
        '
        Me.rbLsweepDown.AutoSize = True
        Me.rbLsweepDown.Location = New System.Drawing.Point(6, 42)
        Me.rbLsweepDown.Name = "rbLsweepDown"
        Me.rbLsweepDown.Size = New System.Drawing.Size(53, 17)
        Me.rbLsweepDown.TabIndex = 12
        Me.rbLsweepDown.TabStop = True
        Me.rbLsweepDown.Text = "Down"
        Me.rbLsweepDown.UseVisualStyleBackColor = True
        '
        'btnLsweepSend
        '
        Me.btnLsweepSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnLsweepSend.Location = New System.Drawing.Point(324, 41)
        Me.btnLsweepSend.Name = "btnLsweepSend"
        Me.btnLsweepSend.Size = New System.Drawing.Size(128, 29)
        Me.btnLsweepSend.TabIndex = 85
        Me.btnLsweepSend.Text = "Send List to RAM"
        Me.ToolTip1.SetToolTip(Me.btnLsweepSend, "Send a .csv list file to the device RAM.")
        Me.btnLsweepSend.UseVisualStyleBackColor = True
        '
        'btnLsweep
        '
        Me.btnLsweep.BackColor = System.Drawing.Color.OrangeRed
        Me.btnLsweep.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLsweep.Location = New System.Drawing.Point(6, 234)
        Me.btnLsweep.Name = "btnLsweep"
        Me.btnLsweep.Size = New System.Drawing.Size(128, 65)
        Me.btnLsweep.TabIndex = 84
        Me.btnLsweep.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnLsweep, "Start/Stop Power Sweep.")
        Me.btnLsweep.UseVisualStyleBackColor = False
        '
        'tbMod
        '
        Me.tbMod.Controls.Add(Me.tabs_front)
        Me.tbMod.Location = New System.Drawing.Point(4, 25)
        Me.tbMod.Name = "tbMod"
        Me.tbMod.Size = New System.Drawing.Size(667, 340)
        Me.tbMod.TabIndex = 9
        Me.tbMod.Text = "MODULATION"
        Me.tbMod.UseVisualStyleBackColor = True
        '
        'tabs_front
        '
        Me.tabs_front.Controls.Add(Me.tbPulm)
        Me.tabs_front.Controls.Add(Me.AM)
        Me.tabs_front.Controls.Add(Me.tbFmPm)
        Me.tabs_front.Controls.Add(Me.PM)
        Me.tabs_front.Controls.Add(Me.CHIRP)
        Me.tabs_front.Controls.Add(Me.VOR)
        Me.tabs_front.Controls.Add(Me.ILS)
        Me.tabs_front.Location = New System.Drawing.Point(3, 3)
        Me.tabs_front.Name = "tabs_front"
        Me.tabs_front.SelectedIndex = 0
        Me.tabs_front.Size = New System.Drawing.Size(639, 334)
        Me.tabs_front.TabIndex = 0
        '
        'tbPulm
        '
        Me.tbPulm.Controls.Add(Me.PulmTrainPanel)
        Me.tbPulm.Controls.Add(Me.PulmWidPanel)
        Me.tbPulm.Controls.Add(Me.PulmPerPanel)
        Me.tbPulm.Controls.Add(Me.cbPulmPolExt)
        Me.tbPulm.Controls.Add(Me.PulseSelectorBox)
        Me.tbPulm.Controls.Add(Me.btnRFOnOff4)
        Me.tbPulm.Controls.Add(Me.gbextpulse)
        Me.tbPulm.Controls.Add(Me.btnmod)
        Me.tbPulm.Location = New System.Drawing.Point(4, 25)
        Me.tbPulm.Name = "tbPulm"
        Me.tbPulm.Padding = New System.Windows.Forms.Padding(3)
        Me.tbPulm.Size = New System.Drawing.Size(631, 305)
        Me.tbPulm.TabIndex = 0
        Me.tbPulm.Text = "PULSE "
        Me.tbPulm.UseVisualStyleBackColor = True
        '
        'PulmTrainPanel
        '
        Me.PulmTrainPanel.Controls.Add(Me.btnPulmEditor)
        Me.PulmTrainPanel.Controls.Add(Me.PulmEditorLbl)
        Me.PulmTrainPanel.Location = New System.Drawing.Point(481, 6)
        Me.PulmTrainPanel.Name = "PulmTrainPanel"
        Me.PulmTrainPanel.Size = New System.Drawing.Size(143, 86)
        Me.PulmTrainPanel.TabIndex = 126
        '
        'btnPulmEditor
        '
        Me.btnPulmEditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPulmEditor.Location = New System.Drawing.Point(23, 38)
        Me.btnPulmEditor.Name = "btnPulmEditor"
        Me.btnPulmEditor.Size = New System.Drawing.Size(105, 29)
        Me.btnPulmEditor.TabIndex = 119
        Me.btnPulmEditor.Text = "Editor"
        Me.btnPulmEditor.UseVisualStyleBackColor = True
        '
        'PulmEditorLbl
        '
        Me.PulmEditorLbl.AutoSize = True
        Me.PulmEditorLbl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulmEditorLbl.Location = New System.Drawing.Point(4, 16)
        Me.PulmEditorLbl.Name = "PulmEditorLbl"
        Me.PulmEditorLbl.Size = New System.Drawing.Size(136, 16)
        Me.PulmEditorLbl.TabIndex = 120
        Me.PulmEditorLbl.Text = "Define Pulse Train"
        '
        'PulmWidPanel
        '
        Me.PulmWidPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PulmWidPanel.Controls.Add(Me.pulmWidSwitch)
        Me.PulmWidPanel.Controls.Add(Me.Label25)
        Me.PulmWidPanel.Controls.Add(Me.Appulsewidth1)
        Me.PulmWidPanel.Location = New System.Drawing.Point(314, 104)
        Me.PulmWidPanel.Name = "PulmWidPanel"
        Me.PulmWidPanel.Size = New System.Drawing.Size(302, 130)
        Me.PulmWidPanel.TabIndex = 125
        '
        'pulmWidSwitch
        '
        Me.pulmWidSwitch.Location = New System.Drawing.Point(250, 63)
        Me.pulmWidSwitch.Name = "pulmWidSwitch"
        Me.pulmWidSwitch.Size = New System.Drawing.Size(44, 23)
        Me.pulmWidSwitch.TabIndex = 22
        Me.pulmWidSwitch.Text = "ms"
        Me.pulmWidSwitch.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label25.Location = New System.Drawing.Point(4, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(64, 13)
        Me.Label25.TabIndex = 121
        Me.Label25.Text = "Pulse Width"
        '
        'Appulsewidth1
        '
        Me.Appulsewidth1.BackColor = System.Drawing.Color.Transparent
        Me.Appulsewidth1.DigitsFrac = 4
        Me.Appulsewidth1.DigitsInt = 4
        Me.Appulsewidth1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Appulsewidth1.Location = New System.Drawing.Point(6, 34)
        Me.Appulsewidth1.MaxVal = 9999.9999R
        Me.Appulsewidth1.MinStep = 0
        Me.Appulsewidth1.MinVal = 0.0001R
        Me.Appulsewidth1.Name = "Appulsewidth1"
        Me.Appulsewidth1.Size = New System.Drawing.Size(240, 82)
        Me.Appulsewidth1.TabIndex = 122
        Me.Appulsewidth1.UnitLabel = "ms"
        '
        'PulmPerPanel
        '
        Me.PulmPerPanel.BackColor = System.Drawing.Color.Transparent
        Me.PulmPerPanel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PulmPerPanel.Controls.Add(Me.pulmPerSwitch)
        Me.PulmPerPanel.Controls.Add(Me.Label24)
        Me.PulmPerPanel.Controls.Add(Me.appwPulmIntPer)
        Me.PulmPerPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.PulmPerPanel.Location = New System.Drawing.Point(6, 104)
        Me.PulmPerPanel.Name = "PulmPerPanel"
        Me.PulmPerPanel.Size = New System.Drawing.Size(302, 130)
        Me.PulmPerPanel.TabIndex = 124
        '
        'pulmPerSwitch
        '
        Me.pulmPerSwitch.Location = New System.Drawing.Point(252, 63)
        Me.pulmPerSwitch.Name = "pulmPerSwitch"
        Me.pulmPerSwitch.Size = New System.Drawing.Size(44, 23)
        Me.pulmPerSwitch.TabIndex = 21
        Me.pulmPerSwitch.Text = "ms"
        Me.pulmPerSwitch.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label24.Location = New System.Drawing.Point(4, 18)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(117, 13)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Pulse Repetition Period"
        '
        'appwPulmIntPer
        '
        Me.appwPulmIntPer.BackColor = System.Drawing.Color.Transparent
        Me.appwPulmIntPer.DigitsFrac = 4
        Me.appwPulmIntPer.DigitsInt = 4
        Me.appwPulmIntPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.appwPulmIntPer.Location = New System.Drawing.Point(6, 34)
        Me.appwPulmIntPer.MaxVal = 9999.9999R
        Me.appwPulmIntPer.MinStep = 0
        Me.appwPulmIntPer.MinVal = 0.0001R
        Me.appwPulmIntPer.Name = "appwPulmIntPer"
        Me.appwPulmIntPer.Size = New System.Drawing.Size(240, 82)
        Me.appwPulmIntPer.TabIndex = 18
        Me.appwPulmIntPer.UnitLabel = "ms"
        '
        'cbPulmPolExt
        '
        Me.cbPulmPolExt.AutoSize = True
        Me.cbPulmPolExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cbPulmPolExt.Location = New System.Drawing.Point(173, 19)
        Me.cbPulmPolExt.Name = "cbPulmPolExt"
        Me.cbPulmPolExt.Size = New System.Drawing.Size(124, 19)
        Me.cbPulmPolExt.TabIndex = 111
        Me.cbPulmPolExt.Text = "Inverse Polarity"
        Me.cbPulmPolExt.UseVisualStyleBackColor = True
        '
        'PulseSelectorBox
        '
        Me.PulseSelectorBox.Controls.Add(Me.rbPSelectNonPer)
        Me.PulseSelectorBox.Controls.Add(Me.rbPSelectNorm)
        Me.PulseSelectorBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PulseSelectorBox.Location = New System.Drawing.Point(322, 6)
        Me.PulseSelectorBox.Name = "PulseSelectorBox"
        Me.PulseSelectorBox.Size = New System.Drawing.Size(131, 86)
        Me.PulseSelectorBox.TabIndex = 118
        Me.PulseSelectorBox.TabStop = False
        Me.PulseSelectorBox.Text = "Mode"
        '
        'rbPSelectNonPer
        '
        Me.rbPSelectNonPer.AutoSize = True
        Me.rbPSelectNonPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPSelectNonPer.Location = New System.Drawing.Point(6, 47)
        Me.rbPSelectNonPer.Name = "rbPSelectNonPer"
        Me.rbPSelectNonPer.Size = New System.Drawing.Size(93, 19)
        Me.rbPSelectNonPer.TabIndex = 1
        Me.rbPSelectNonPer.Text = "Pulse Trains"
        Me.rbPSelectNonPer.UseVisualStyleBackColor = True
        '
        'rbPSelectNorm
        '
        Me.rbPSelectNorm.AutoSize = True
        Me.rbPSelectNorm.Checked = True
        Me.rbPSelectNorm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbPSelectNorm.Location = New System.Drawing.Point(6, 22)
        Me.rbPSelectNorm.Name = "rbPSelectNorm"
        Me.rbPSelectNorm.Size = New System.Drawing.Size(121, 19)
        Me.rbPSelectNorm.TabIndex = 0
        Me.rbPSelectNorm.TabStop = True
        Me.rbPSelectNorm.Text = "Pulse Modulation"
        Me.rbPSelectNorm.UseVisualStyleBackColor = True
        '
        'btnRFOnOff4
        '
        Me.btnRFOnOff4.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff4.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff4.Name = "btnRFOnOff4"
        Me.btnRFOnOff4.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff4.TabIndex = 115
        Me.btnRFOnOff4.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff4, "Turns RF ON/OFF.")
        Me.btnRFOnOff4.UseVisualStyleBackColor = False
        '
        'gbextpulse
        '
        Me.gbextpulse.Controls.Add(Me.rbPulmInt)
        Me.gbextpulse.Controls.Add(Me.rbPulmExt)
        Me.gbextpulse.Controls.Add(Me.lblpulsewait)
        Me.gbextpulse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbextpulse.Location = New System.Drawing.Point(6, 6)
        Me.gbextpulse.Name = "gbextpulse"
        Me.gbextpulse.Size = New System.Drawing.Size(131, 86)
        Me.gbextpulse.TabIndex = 113
        Me.gbextpulse.TabStop = False
        Me.gbextpulse.Text = "Source"
        '
        'rbPulmInt
        '
        Me.rbPulmInt.AutoSize = True
        Me.rbPulmInt.Checked = True
        Me.rbPulmInt.Location = New System.Drawing.Point(6, 47)
        Me.rbPulmInt.Name = "rbPulmInt"
        Me.rbPulmInt.Size = New System.Drawing.Size(66, 19)
        Me.rbPulmInt.TabIndex = 113
        Me.rbPulmInt.TabStop = True
        Me.rbPulmInt.Text = "Internal"
        Me.rbPulmInt.UseVisualStyleBackColor = True
        '
        'rbPulmExt
        '
        Me.rbPulmExt.AutoSize = True
        Me.rbPulmExt.Location = New System.Drawing.Point(6, 22)
        Me.rbPulmExt.Name = "rbPulmExt"
        Me.rbPulmExt.Size = New System.Drawing.Size(70, 19)
        Me.rbPulmExt.TabIndex = 112
        Me.rbPulmExt.Text = "External"
        Me.rbPulmExt.UseVisualStyleBackColor = True
        '
        'lblpulsewait
        '
        Me.lblpulsewait.AutoSize = True
        Me.lblpulsewait.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblpulsewait.Location = New System.Drawing.Point(80, 32)
        Me.lblpulsewait.Name = "lblpulsewait"
        Me.lblpulsewait.Size = New System.Drawing.Size(0, 13)
        Me.lblpulsewait.TabIndex = 1
        '
        'btnmod
        '
        Me.btnmod.BackColor = System.Drawing.Color.OrangeRed
        Me.btnmod.Location = New System.Drawing.Point(386, 250)
        Me.btnmod.Name = "btnmod"
        Me.btnmod.Size = New System.Drawing.Size(76, 42)
        Me.btnmod.TabIndex = 11
        Me.btnmod.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnmod, "Start/Stop Pulse Modulation.")
        Me.btnmod.UseVisualStyleBackColor = False
        '
        'AM
        '
        Me.AM.Controls.Add(Me.amPanelSend)
        Me.AM.Controls.Add(Me.amPanelFreq)
        Me.AM.Controls.Add(Me.btnAMStat)
        Me.AM.Controls.Add(Me.btnRFOnOff8)
        Me.AM.Controls.Add(Me.amSourceBox)
        Me.AM.Controls.Add(Me.lblQuesModAm)
        Me.AM.Controls.Add(Me.amShapeBox)
        Me.AM.Location = New System.Drawing.Point(4, 25)
        Me.AM.Name = "AM"
        Me.AM.Padding = New System.Windows.Forms.Padding(3)
        Me.AM.Size = New System.Drawing.Size(631, 305)
        Me.AM.TabIndex = 5
        Me.AM.Text = "AM"
        Me.AM.UseVisualStyleBackColor = True
        '
        'amPanelSend
        '
        Me.amPanelSend.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.amPanelSend.Controls.Add(Me.apAmDept)
        Me.amPanelSend.Controls.Add(Me.lblAmDept)
        Me.amPanelSend.Controls.Add(Me.lblAmSens)
        Me.amPanelSend.Controls.Add(Me.apAmSens)
        Me.amPanelSend.Location = New System.Drawing.Point(284, 104)
        Me.amPanelSend.Name = "amPanelSend"
        Me.amPanelSend.Size = New System.Drawing.Size(200, 130)
        Me.amPanelSend.TabIndex = 132
        '
        'apAmDept
        '
        Me.apAmDept.DigitsInt = 2
        Me.apAmDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apAmDept.Location = New System.Drawing.Point(6, 34)
        Me.apAmDept.MaxVal = 99
        Me.apAmDept.MinStep = 0
        Me.apAmDept.MinVal = 0
        Me.apAmDept.Name = "apAmDept"
        Me.apAmDept.ShowUnit = True
        Me.apAmDept.Size = New System.Drawing.Size(71, 82)
        Me.apAmDept.TabIndex = 126
        Me.apAmDept.UnitLabel = "%"
        '
        'lblAmDept
        '
        Me.lblAmDept.AutoSize = True
        Me.lblAmDept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblAmDept.Location = New System.Drawing.Point(4, 18)
        Me.lblAmDept.Name = "lblAmDept"
        Me.lblAmDept.Size = New System.Drawing.Size(91, 13)
        Me.lblAmDept.TabIndex = 114
        Me.lblAmDept.Text = "Modulation Depth"
        '
        'lblAmSens
        '
        Me.lblAmSens.AutoSize = True
        Me.lblAmSens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblAmSens.Location = New System.Drawing.Point(4, 18)
        Me.lblAmSens.Name = "lblAmSens"
        Me.lblAmSens.Size = New System.Drawing.Size(141, 13)
        Me.lblAmSens.TabIndex = 128
        Me.lblAmSens.Text = "Modulation Depth Sensitivity"
        '
        'apAmSens
        '
        Me.apAmSens.DigitsInt = 3
        Me.apAmSens.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apAmSens.Location = New System.Drawing.Point(6, 34)
        Me.apAmSens.MaxVal = 300
        Me.apAmSens.MinStep = 0
        Me.apAmSens.MinVal = 10
        Me.apAmSens.Name = "apAmSens"
        Me.apAmSens.ShowUnit = True
        Me.apAmSens.Size = New System.Drawing.Size(111, 82)
        Me.apAmSens.TabIndex = 127
        Me.apAmSens.UnitLabel = "%/V"
        '
        'amPanelFreq
        '
        Me.amPanelFreq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.amPanelFreq.Controls.Add(Me.apAmIntFreq)
        Me.amPanelFreq.Controls.Add(Me.lblAmIntFreq)
        Me.amPanelFreq.Location = New System.Drawing.Point(6, 104)
        Me.amPanelFreq.Name = "amPanelFreq"
        Me.amPanelFreq.Size = New System.Drawing.Size(272, 130)
        Me.amPanelFreq.TabIndex = 131
        '
        'apAmIntFreq
        '
        Me.apAmIntFreq.DigitsInt = 5
        Me.apAmIntFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apAmIntFreq.Location = New System.Drawing.Point(6, 34)
        Me.apAmIntFreq.MaxVal = 50000
        Me.apAmIntFreq.MinStep = 0
        Me.apAmIntFreq.MinVal = 10
        Me.apAmIntFreq.Name = "apAmIntFreq"
        Me.apAmIntFreq.ShowUnit = True
        Me.apAmIntFreq.Size = New System.Drawing.Size(160, 82)
        Me.apAmIntFreq.TabIndex = 125
        Me.apAmIntFreq.UnitLabel = "Hz"
        '
        'lblAmIntFreq
        '
        Me.lblAmIntFreq.AutoSize = True
        Me.lblAmIntFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblAmIntFreq.Location = New System.Drawing.Point(4, 18)
        Me.lblAmIntFreq.Name = "lblAmIntFreq"
        Me.lblAmIntFreq.Size = New System.Drawing.Size(112, 13)
        Me.lblAmIntFreq.TabIndex = 117
        Me.lblAmIntFreq.Text = "Modulation Frequency"
        '
        'btnAMStat
        '
        Me.btnAMStat.BackColor = System.Drawing.Color.OrangeRed
        Me.btnAMStat.Location = New System.Drawing.Point(386, 250)
        Me.btnAMStat.Name = "btnAMStat"
        Me.btnAMStat.Size = New System.Drawing.Size(76, 42)
        Me.btnAMStat.TabIndex = 118
        Me.btnAMStat.Text = "OFF"
        Me.ToolTip1.SetToolTip(Me.btnAMStat, "Start/Stop Amplitude Modulation.")
        Me.btnAMStat.UseVisualStyleBackColor = False
        '
        'btnRFOnOff8
        '
        Me.btnRFOnOff8.BackColor = System.Drawing.Color.LawnGreen
        Me.btnRFOnOff8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRFOnOff8.Location = New System.Drawing.Point(491, 237)
        Me.btnRFOnOff8.Name = "btnRFOnOff8"
        Me.btnRFOnOff8.Size = New System.Drawing.Size(134, 62)
        Me.btnRFOnOff8.TabIndex = 127
        Me.btnRFOnOff8.Text = "RF ON"
        Me.ToolTip1.SetToolTip(Me.btnRFOnOff8, "Turns RF ON/OFF.")
        Me.btnRFOnOff8.UseVisualStyleBackColor = False
        '
        'amSourceBox
        '
        Me.amSourceBox.Controls.Add(Me.rbAmSourInt)
        Me.amSourceBox.Controls.Add(Me.rbAmSourExt)
        Me.amSourceBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.amSourceBox.Location = New System.Drawing.Point(6, 6)
        Me.amSourceBox.Name = "amSourceBox"
        Me.amSourceBox.Size = New System.Drawing.Size(131, 86)
        Me.amSourceBox.TabIndex = 130
        Me.amSourceBox.TabStop = False
        Me.amSourceBox.Text = "Source"
        '
        'rbAmSourInt
        '
        Me.rbAmSourInt.AutoSize = True
        Me.rbAmSourInt.Checked = True
        Me.rbAmSourInt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbAmSourInt.Location = New System.Drawing.Point(6, 47)
        Me.rbAmSourInt.Name = "rbAmSourInt"
        Me.rbAmSourInt.Size = New System.Drawing.Size(66, 19)
        Me.rbAmSourInt.TabIndex = 122
        Me.rbAmSourInt.TabStop = True
        Me.rbAmSourInt.Text = "Internal"
        Me.rbAmSourInt.UseVisualStyleBackColor = True
        '
        'rbAmSourExt
        '
        Me.rbAmSourExt.AutoSize = True
        Me.rbAmSourExt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbAmSourExt.Location = New System.Drawing.Point(6, 22)
        Me.rbAmSourExt.Name = "rbAmSourExt"
        Me.rbAmSourExt.Size = New System.Drawing.Size(70, 19)
        Me.rbAmSourExt.TabIndex = 123
        Me.rbAmSourExt.Text = "External"
        Me.rbAmSourExt.UseVisualStyleBackColor = True
        '
        'lblQuesModAm
        '
        Me.lblQuesModAm.AutoSize = True
        Me.lblQuesModAm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.lblQuesModAm.Location = New System.Drawing.Point(506, 171)
        Me.lblQuesModAm.Name = "lblQuesModAm"
        Me.lblQuesModAm.Size = New System.Drawing.Size(105, 52)
        Me.lblQuesModAm.TabIndex = 126
        Me.lblQuesModAm.Text = "AM MODULATION" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "DEPTH TOO HIGH" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Redu" & _
            "ce depth or" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "reduce output power"
        '
        'amShapeBox
        '
        Me.amShapeBox.Controls.Add(Me.rbAmIntShapSine)
        Me.amShapeBox.Controls.Add(Me.rbAmIntShapSqu)
        Me.amShapeBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.amShapeBox.Location = New System.Drawing.Point(322, 6)
        Me.amShapeBox.Name = "amShapeBox"
        Me.amShapeBox.Size = New System.Drawing.Size(131, 86)
        Me.amShapeBox.TabIndex = 129
        Me.amShapeBox.TabStop = False
        Me.amShapeBox.Text = "Shape"
        '
        'rbAmIntShapSine
        '
        Me.rbAmIntShapSine.AutoSize = True
        Me.rbAmIntShapSine.Checked = True
        Me.rbAmIntShapSine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbAmIntShapSine.Location = New System.Drawing.Point(6, 22)
        Me.rbAmIntShapSine.Name = "rbAmIntShapSine"
        Me.rbAmIntShapSine.Size = New System.Drawing.Size(50, 19)
        Me.rbAmIntShapSine.TabIndex = 122
        Me.rbAmIntShapSine.TabStop = True
        Me.rbAmIntShapSine.Text = "Sine"
        Me.rbAmIntShapSine.UseVisualStyleBackColor = True
        '
        'rbAmIntShapSqu
        '
        Me.rbAmIntShapSqu.AutoSize = True
        Me.rbAmIntShapSqu.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!)
        Me.rbAmIntShapSqu.Location = New System.Drawing.Point(6, 47)
        Me.rbAmIntShapSqu.Name = "rbAmIntShapSqu"
        Me.rbAmIntShapSqu.Size = New System.Drawing.Size(65, 19)
        Me.rbAmIntShapSqu.TabIndex = 123
        Me.rbAmIntShapSqu.Text = "Square"
        Me.rbAmIntShapSqu.UseVisualStyleBackColor = True
        '
        'tbFmPm
        '
        Me.tbFmPm.Controls.Add(Me.fmPanelFreq)
        Me.tbFmPm.Controls.Add(Me.fmShapeBox)
        Me.tbFmPm.Controls.Add(Me.fmPanelSens)
        Me.tbFmPm.Controls.Add(Me.fmSourBox)
        Me.tbFmPm.Controls.Add(Me.btnRFOnOff5)
        Me.tbFmPm.Controls.Add(Me.btnFmStat)
        Me.tbFmPm.Controls.Add(Me.gbFm)
        Me.tbFmPm.Location = New System.Drawing.Point(4, 25)
        Me.tbFmPm.Name = "tbFmPm"
        Me.tbFmPm.Padding = New System.Windows.Forms.Padding(3)
        Me.tbFmPm.Size = New System.Drawing.Size(631, 305)
        Me.tbFmPm.TabIndex = 1
        Me.tbFmPm.Text = "FM"
        Me.tbFmPm.UseVisualStyleBackColor = True
        '
        'fmPanelFreq
        '
        Me.fmPanelFreq.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fmPanelFreq.Controls.Add(Me.apFmPmFreq)
        Me.fmPanelFreq.Controls.Add(Me.Label32)
        Me.fmPanelFreq.Location = New System.Drawing.Point(6, 104)
        Me.fmPanelFreq.Name = "fmPanelFreq"
        Me.fmPanelFreq.Size = New System.Drawing.Size(272, 130)
        Me.fmPanelFreq.TabIndex = 121
        '
        'apFmPmFreq
        '
        Me.apFmPmFreq.DigitGroup = True
        Me.apFmPmFreq.DigitsInt = 6
        Me.apFmPmFreq.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.apFmPmFreq.Location = New System.Drawing.Point(6, 34)
        Me.apFmPmFreq.MaxVal = 500000
        Me.apFmPmFreq.MinStep = 0
        Me.apFmPmFreq.MinVal = 10
        Me.apFmPmFreq.Name = "apFmPmFreq"
        Me.apFmPmFreq.ShowUnit = True
        Me.apFmPmFreq.Size = New System.Drawing.Size(192, 82)
        Me.apFmPmFreq.TabIndex = 120
        Me.apFmPmFreq.UnitLabel = "Hz"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
    End Sub

#End Region
End Class

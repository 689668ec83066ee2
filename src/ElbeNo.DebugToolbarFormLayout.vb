Partial Public Class ElbeNo
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ElbeNo))
        '
        'btnSerialNo
        '
        Me.btnSerialNo.Size = New System.Drawing.Size(44, 23)
        Me.btnSerialNo.TabIndex = 1
        Me.btnSerialNo.Text = "send"
        Me.btnSerialNo.UseVisualStyleBackColor = True
        '
        'debugAPSINComm
        '
        Me.debugAPSINComm.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.debugAPSINComm.Location = New System.Drawing.Point(102, 20)
        Me.debugAPSINComm.Name = "debugAPSINComm"
        Me.debugAPSINComm.Size = New System.Drawing.Size(69, 21)
        Me.debugAPSINComm.TabIndex = 30
        Me.debugAPSINComm.Text = "debug"
        Me.debugAPSINComm.UseVisualStyleBackColor = True
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(3, 86)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(91, 13)
        Me.Label38.TabIndex = 19
        Me.Label38.Text = "Command to AVR"
        '
        'btnAVRCmd
        '
        Me.btnAVRCmd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnAVRCmd.Location = New System.Drawing.Point(177, 103)
        Me.btnAVRCmd.Name = "btnAVRCmd"
        Me.btnAVRCmd.Size = New System.Drawing.Size(38, 21)
        Me.btnAVRCmd.TabIndex = 18
        Me.btnAVRCmd.Text = "send"
        Me.btnAVRCmd.UseVisualStyleBackColor = True
        '
        'btnDebugSend
        '
        Me.btnDebugSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDebugSend.Location = New System.Drawing.Point(177, 62)
        Me.btnDebugSend.Name = "btnDebugSend"
        Me.btnDebugSend.Size = New System.Drawing.Size(38, 21)
        Me.btnDebugSend.TabIndex = 0
        Me.btnDebugSend.Text = "send"
        Me.btnDebugSend.UseVisualStyleBackColor = True
        '
        'tbAVRCmd
        '
        Me.tbAVRCmd.Location = New System.Drawing.Point(6, 102)
        Me.tbAVRCmd.Name = "tbAVRCmd"
        Me.tbAVRCmd.Size = New System.Drawing.Size(165, 20)
        Me.tbAVRCmd.TabIndex = 0
        '
        'btnDisablePolling
        '
        Me.btnDisablePolling.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.btnDisablePolling.Location = New System.Drawing.Point(6, 21)
        Me.btnDisablePolling.Name = "btnDisablePolling"
        Me.btnDisablePolling.Size = New System.Drawing.Size(90, 21)
        Me.btnDisablePolling.TabIndex = 11
        Me.btnDisablePolling.Text = "disable Polling"
        Me.btnDisablePolling.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(3, 45)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(80, 13)
        Me.Label15.TabIndex = 7
        Me.Label15.Text = "SCPI command"
        '
        'tbSCPICmd
        '
        Me.tbSCPICmd.Location = New System.Drawing.Point(7, 61)
        Me.tbSCPICmd.Name = "tbSCPICmd"
        Me.tbSCPICmd.Size = New System.Drawing.Size(164, 20)
        Me.tbSCPICmd.TabIndex = 4
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "Exit"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "Connect"
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "Network Configuration"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "Find SIGNAL GENERATOR"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "Connect"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "Network Configuration"
        '
        'txtRecv
        '
        Me.txtRecv.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.txtRecv.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
                    Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me.txtRecv.Image = CType(resources.GetObject("txtRecv.Image"), System.Drawing.Image)
        Me.txtRecv.Name = "txtRecv"
        Me.txtRecv.Size = New System.Drawing.Size(20, 20)
        '
        'PictureBox2
        '
        Me.PictureBox2.BackgroundImage = CType(resources.GetObject("PictureBox2.BackgroundImage"), System.Drawing.Image)
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.PictureBox2.ErrorImage = Nothing
        Me.PictureBox2.InitialImage = Nothing
        Me.PictureBox2.Location = New System.Drawing.Point(4, 14)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(144, 67)
        Me.PictureBox2.TabIndex = 2
        Me.PictureBox2.TabStop = False
        '
        'ElbeNo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(675, 480)
        Me.Controls.Add(Me.ToolStripContainer1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "ElbeNo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SIGNAL GENERATOR GUI"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.toolstripcont.ResumeLayout(False)
        Me.networktool.ResumeLayout(False)
        Me.networktool.PerformLayout()
        Me.ToolStripContainer1.ContentPanel.ResumeLayout(False)
        Me.ToolStripContainer1.ContentPanel.PerformLayout()
        Me.ToolStripContainer1.TopToolStripPanel.ResumeLayout(False)
        Me.ToolStripContainer1.TopToolStripPanel.PerformLayout()
        Me.ToolStripContainer1.ResumeLayout(False)
        Me.ToolStripContainer1.PerformLayout()
        Me.tabs.ResumeLayout(False)
        Me.tbctrl.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.panelStatusRunning.ResumeLayout(False)
        Me.panelStatusRunning.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.gblancon.ResumeLayout(False)
        Me.gblancon.PerformLayout()
        Me.tbCW.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.gbfrequency.ResumeLayout(False)
        Me.gbpower.ResumeLayout(False)
        Me.gbpower.PerformLayout()
        Me.tbCW2.ResumeLayout(False)
        Me.tbCW2.PerformLayout()
        Me.gbPhase2.ResumeLayout(False)
        Me.gbPhase2.PerformLayout()
        Me.dpPhase1b.ResumeLayout(False)
        Me.dpPhase1b.PerformLayout()
        Me.gbFreq2.ResumeLayout(False)
        Me.gbFreq2.PerformLayout()
        Me.gbFreq1b.ResumeLayout(False)
        Me.gbFreq1b.PerformLayout()
        Me.tbsweep.ResumeLayout(False)
        Me.tbc2.ResumeLayout(False)
        Me.tbfsweep.ResumeLayout(False)
        Me.tbfsweep.PerformLayout()
        Me.gbAlcSweFreq.ResumeLayout(False)
        Me.gbAlcSweFreq.PerformLayout()
        Me.gbrepetitionmode.ResumeLayout(False)
        Me.gbrepetitionmode.PerformLayout()
        Me.gbsweepmode.ResumeLayout(False)
        Me.gbsweepmode.PerformLayout()
        Me.tbpsweep.ResumeLayout(False)
        Me.tbpsweep.PerformLayout()
        Me.gbAlcSwePow.ResumeLayout(False)
        Me.gbAlcSwePow.PerformLayout()
        Me.gbprepetitionmode.ResumeLayout(False)
        Me.gbprepetitionmode.PerformLayout()
        Me.gbpsweepmode.ResumeLayout(False)
        Me.gbpsweepmode.PerformLayout()
        Me.tblsweep.ResumeLayout(False)
        Me.tblsweep.PerformLayout()
        Me.gbAlcSweList.ResumeLayout(False)
        Me.gbAlcSweList.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.tbMod.ResumeLayout(False)
        Me.tabs_front.ResumeLayout(False)
        Me.tbPulm.ResumeLayout(False)
        Me.tbPulm.PerformLayout()
        Me.PulmTrainPanel.ResumeLayout(False)
        Me.PulmTrainPanel.PerformLayout()
        Me.PulmWidPanel.ResumeLayout(False)
        Me.PulmWidPanel.PerformLayout()
        Me.PulmPerPanel.ResumeLayout(False)
        Me.PulmPerPanel.PerformLayout()
        Me.PulseSelectorBox.ResumeLayout(False)
        Me.PulseSelectorBox.PerformLayout()
        Me.gbextpulse.ResumeLayout(False)
        Me.gbextpulse.PerformLayout()
        Me.AM.ResumeLayout(False)
        Me.AM.PerformLayout()
        Me.amPanelSend.ResumeLayout(False)
        Me.amPanelSend.PerformLayout()
        Me.amPanelFreq.ResumeLayout(False)
        Me.amPanelFreq.PerformLayout()
        Me.amSourceBox.ResumeLayout(False)
        Me.amSourceBox.PerformLayout()
        Me.amShapeBox.ResumeLayout(False)
        Me.amShapeBox.PerformLayout()
        Me.tbFmPm.ResumeLayout(False)
        Me.fmPanelFreq.ResumeLayout(False)
        Me.fmPanelFreq.PerformLayout()
        Me.fmShapeBox.ResumeLayout(False)
        Me.fmShapeBox.PerformLayout()
        Me.fmPanelSens.ResumeLayout(False)
        Me.fmPanelSens.PerformLayout()
        Me.fmSourBox.ResumeLayout(False)
        Me.fmSourBox.PerformLayout()
        Me.gbFm.ResumeLayout(False)
        Me.gbFm.PerformLayout()
        Me.PM.ResumeLayout(False)
        Me.PmShapeBox.ResumeLayout(False)
        Me.PmShapeBox.PerformLayout()
        Me.pmSourceBox.ResumeLayout(False)
        Me.pmSourceBox.PerformLayout()
        Me.pmPanelSens.ResumeLayout(False)
        Me.pmPanelSens.PerformLayout()
        Me.pmPanelFreq.ResumeLayout(False)
        Me.pmPanelFreq.PerformLayout()
        Me.CHIRP.ResumeLayout(False)
        Me.chirPanelCount.ResumeLayout(False)
        Me.chirPanelCount.PerformLayout()
        CType(Me.chirpCount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.chirpDirBOx.ResumeLayout(False)
        Me.chirpDirBOx.PerformLayout()
        Me.chirPanelFreq.ResumeLayout(False)
        Me.chirPanelFreq.PerformLayout()
        Me.chirpPanelSpan.ResumeLayout(False)
        Me.chirpPanelSpan.PerformLayout()
        Me.chirpPanelTime.ResumeLayout(False)
        Me.chirpPanelTime.PerformLayout()
        Me.VOR.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.ILS.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.tbreference.ResumeLayout(False)
        Me.gpRefOutp2.ResumeLayout(False)
        Me.gpRefOutp2.PerformLayout()
        Me.gpRefSel2.ResumeLayout(False)
        Me.gpRefSel2.PerformLayout()
        Me.panelRef2.ResumeLayout(False)
        Me.panelRef2.PerformLayout()
        CType(Me.pblock2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelRef.ResumeLayout(False)
        Me.panelRef.PerformLayout()
        CType(Me.pblock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gpRefOutp.ResumeLayout(False)
        Me.gpRefOutp.PerformLayout()
        Me.gpRefSel.ResumeLayout(False)
        Me.gpRefSel.PerformLayout()
        Me.tbTrigger.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.tbLFO.ResumeLayout(False)
        Me.gbLfoSour.ResumeLayout(False)
        Me.gbLfoSour.PerformLayout()
        Me.gbLfoLfg.ResumeLayout(False)
        Me.gbLfoLfg.PerformLayout()
        Me.TabPageDebug.ResumeLayout(False)
        Me.tCalibrateAndDebug.ResumeLayout(False)
        Me.tbXCalibrate.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.tbXDebug.ResumeLayout(False)
        Me.tbXDebug.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.tbXDebug2.ResumeLayout(False)
        Me.tbXDebug2.PerformLayout()
        Me.gbDIO.ResumeLayout(False)
        Me.gbDIO.PerformLayout()
        CType(Me.pbaplogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Standard.ResumeLayout(False)
        Me.Standard.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class

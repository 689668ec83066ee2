Partial Public Class PulmBitEditor
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        Panel6.Controls.Add(CheckBox165)
        Panel6.Controls.Add(CheckBox166)
        Panel6.Controls.Add(CheckBox167)
        Panel6.Controls.Add(CheckBox168)
        Panel6.Controls.Add(CheckBox169)
        Panel6.Controls.Add(CheckBox170)
        Panel6.Controls.Add(CheckBox171)
        Panel6.Controls.Add(CheckBox172)
        Panel6.Controls.Add(CheckBox173)
        Panel6.Controls.Add(CheckBox174)
        Panel6.Controls.Add(CheckBox175)
        Panel6.Controls.Add(CheckBox176)
        Panel6.Controls.Add(CheckBox177)
        Panel6.Controls.Add(CheckBox178)
        Panel6.Controls.Add(CheckBox179)
        Panel6.Controls.Add(CheckBox180)
        Panel6.Controls.Add(CheckBox181)
        Panel6.Controls.Add(CheckBox182)
        Panel6.Controls.Add(CheckBox183)
        Panel6.Controls.Add(CheckBox184)
        Panel6.Controls.Add(CheckBox185)
        Panel6.Controls.Add(CheckBox186)
        Panel6.Controls.Add(CheckBox187)
        Panel6.Controls.Add(CheckBox188)
        Panel6.Controls.Add(CheckBox189)
        Panel6.Controls.Add(CheckBox190)
        Panel6.Controls.Add(CheckBox191)
        Panel6.Controls.Add(CheckBox192)
        Me.Panel6.Location = New System.Drawing.Point(54, 321)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(674, 36)
        Me.Panel6.TabIndex = 60
        '
        'CheckBox161
        '
        Me.CheckBox161.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox161.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox161.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox161.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox161.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox161.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox161.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox161.Location = New System.Drawing.Point(644, 12)
        Me.CheckBox161.Name = "CheckBox161"
        Me.CheckBox161.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox161.TabIndex = 59
        Me.CheckBox161.UseVisualStyleBackColor = False
        '
        'CheckBox162
        '
        Me.CheckBox162.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox162.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox162.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox162.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox162.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox162.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox162.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox162.Location = New System.Drawing.Point(626, 12)
        Me.CheckBox162.Name = "CheckBox162"
        Me.CheckBox162.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox162.TabIndex = 57
        Me.CheckBox162.UseVisualStyleBackColor = False
        '
        'CheckBox163
        '
        Me.CheckBox163.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox163.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox163.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox163.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox163.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox163.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox163.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox163.Location = New System.Drawing.Point(608, 12)
        Me.CheckBox163.Name = "CheckBox163"
        Me.CheckBox163.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox163.TabIndex = 58
        Me.CheckBox163.UseVisualStyleBackColor = False
        '
        'CheckBox164
        '
        Me.CheckBox164.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox164.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox164.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox164.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox164.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox164.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox164.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox164.Location = New System.Drawing.Point(590, 12)
        Me.CheckBox164.Name = "CheckBox164"
        Me.CheckBox164.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox164.TabIndex = 56
        Me.CheckBox164.UseVisualStyleBackColor = False
        '
        'CheckBox165
        '
        Me.CheckBox165.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox165.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox165.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox165.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox165.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox165.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox165.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox165.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox165.Name = "CheckBox165"
        Me.CheckBox165.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox165.TabIndex = 55
        Me.CheckBox165.UseVisualStyleBackColor = False
        '
        'CheckBox166
        '
        Me.CheckBox166.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox166.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox166.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox166.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox166.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox166.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox166.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox166.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox166.Name = "CheckBox166"
        Me.CheckBox166.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox166.TabIndex = 54
        Me.CheckBox166.UseVisualStyleBackColor = False
        '
        'CheckBox167
        '
        Me.CheckBox167.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox167.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox167.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox167.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox167.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox167.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox167.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox167.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox167.Name = "CheckBox167"
        Me.CheckBox167.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox167.TabIndex = 53
        Me.CheckBox167.UseVisualStyleBackColor = False
        '
        'CheckBox168
        '
        Me.CheckBox168.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox168.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox168.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox168.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox168.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox168.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox168.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox168.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox168.Name = "CheckBox168"
        Me.CheckBox168.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox168.TabIndex = 52
        Me.CheckBox168.UseVisualStyleBackColor = False
        '
        'CheckBox169
        '
        Me.CheckBox169.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox169.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox169.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox169.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox169.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox169.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox169.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox169.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox169.Name = "CheckBox169"
        Me.CheckBox169.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox169.TabIndex = 50
        Me.CheckBox169.UseVisualStyleBackColor = False
        '
        'CheckBox170
        '
        Me.CheckBox170.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox170.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox170.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox170.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox170.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox170.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox170.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox170.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox170.Name = "CheckBox170"
        Me.CheckBox170.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox170.TabIndex = 51
        Me.CheckBox170.UseVisualStyleBackColor = False
        '
        'CheckBox171
        '
        Me.CheckBox171.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox171.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox171.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox171.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox171.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox171.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox171.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox171.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox171.Name = "CheckBox171"
        Me.CheckBox171.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox171.TabIndex = 49
        Me.CheckBox171.UseVisualStyleBackColor = False
        '
        'CheckBox172
        '
        Me.CheckBox172.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox172.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox172.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox172.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox172.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox172.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox172.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox172.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox172.Name = "CheckBox172"
        Me.CheckBox172.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox172.TabIndex = 48
        Me.CheckBox172.UseVisualStyleBackColor = False
        '
        'CheckBox173
        '
        Me.CheckBox173.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox173.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox173.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox173.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox173.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox173.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox173.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox173.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox173.Name = "CheckBox173"
        Me.CheckBox173.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox173.TabIndex = 46
        Me.CheckBox173.UseVisualStyleBackColor = False
        '
        'CheckBox174
        '
        Me.CheckBox174.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox174.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox174.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox174.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox174.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox174.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox174.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox174.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox174.Name = "CheckBox174"
        Me.CheckBox174.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox174.TabIndex = 47
        Me.CheckBox174.UseVisualStyleBackColor = False
        '
        'CheckBox175
        '
        Me.CheckBox175.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox175.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox175.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox175.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox175.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox175.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox175.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox175.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox175.Name = "CheckBox175"
        Me.CheckBox175.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox175.TabIndex = 45
        Me.CheckBox175.UseVisualStyleBackColor = False
        '
        'CheckBox176
        '
        Me.CheckBox176.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox176.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox176.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox176.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox176.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox176.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox176.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox176.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox176.Name = "CheckBox176"
        Me.CheckBox176.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox176.TabIndex = 44
        Me.CheckBox176.UseVisualStyleBackColor = False
        '
        'CheckBox177
        '
        Me.CheckBox177.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox177.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox177.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox177.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox177.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox177.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox177.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox177.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox177.Name = "CheckBox177"
        Me.CheckBox177.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox177.TabIndex = 43
        Me.CheckBox177.UseVisualStyleBackColor = False
        '
        'CheckBox178
        '
        Me.CheckBox178.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox178.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox178.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox178.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox178.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox178.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox178.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox178.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox178.Name = "CheckBox178"
        Me.CheckBox178.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox178.TabIndex = 42
        Me.CheckBox178.UseVisualStyleBackColor = False
        '
        'CheckBox179
        '
        Me.CheckBox179.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox179.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox179.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox179.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox179.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox179.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox179.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox179.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox179.Name = "CheckBox179"
        Me.CheckBox179.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox179.TabIndex = 41
        Me.CheckBox179.UseVisualStyleBackColor = False
        '
        'CheckBox180
        '
        Me.CheckBox180.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox180.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox180.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox180.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox180.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox180.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox180.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox180.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox180.Name = "CheckBox180"
        Me.CheckBox180.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox180.TabIndex = 39
        Me.CheckBox180.UseVisualStyleBackColor = False
        '
        'CheckBox181
        '
        Me.CheckBox181.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox181.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox181.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox181.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox181.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox181.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox181.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox181.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox181.Name = "CheckBox181"
        Me.CheckBox181.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox181.TabIndex = 40
        Me.CheckBox181.UseVisualStyleBackColor = False
        '
        'CheckBox182
        '
        Me.CheckBox182.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox182.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox182.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox182.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox182.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox182.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox182.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox182.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox182.Name = "CheckBox182"
        Me.CheckBox182.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox182.TabIndex = 38
        Me.CheckBox182.UseVisualStyleBackColor = False
        '
        'CheckBox183
        '
        Me.CheckBox183.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox183.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox183.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox183.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox183.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox183.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox183.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox183.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox183.Name = "CheckBox183"
        Me.CheckBox183.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox183.TabIndex = 37
        Me.CheckBox183.UseVisualStyleBackColor = False
        '
        'CheckBox184
        '
        Me.CheckBox184.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox184.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox184.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox184.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox184.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox184.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox184.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox184.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox184.Name = "CheckBox184"
        Me.CheckBox184.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox184.TabIndex = 36
        Me.CheckBox184.UseVisualStyleBackColor = False
        '
        'CheckBox185
        '
        Me.CheckBox185.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox185.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox185.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox185.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox185.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox185.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox185.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox185.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox185.Name = "CheckBox185"
        Me.CheckBox185.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox185.TabIndex = 35
        Me.CheckBox185.UseVisualStyleBackColor = False
        '
        'CheckBox186
        '
        Me.CheckBox186.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox186.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox186.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox186.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox186.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox186.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox186.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox186.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox186.Name = "CheckBox186"
        Me.CheckBox186.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox186.TabIndex = 34
        Me.CheckBox186.UseVisualStyleBackColor = False
        '
        'CheckBox187
        '
        Me.CheckBox187.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox187.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox187.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox187.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox187.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox187.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox187.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox187.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox187.Name = "CheckBox187"
        Me.CheckBox187.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox187.TabIndex = 33
        Me.CheckBox187.UseVisualStyleBackColor = False
        '
        'CheckBox188
        '
        Me.CheckBox188.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox188.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox188.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox188.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox188.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox188.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox188.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox188.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox188.Name = "CheckBox188"
        Me.CheckBox188.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox188.TabIndex = 32
        Me.CheckBox188.UseVisualStyleBackColor = False
        '
        'CheckBox189
        '
        Me.CheckBox189.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox189.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox189.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox189.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox189.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox189.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox189.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox189.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox189.Name = "CheckBox189"
        Me.CheckBox189.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox189.TabIndex = 31
        Me.CheckBox189.UseVisualStyleBackColor = False
        '
        'CheckBox190
        '
        Me.CheckBox190.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox190.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox190.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox190.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox190.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox190.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox190.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox190.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox190.Name = "CheckBox190"
        Me.CheckBox190.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox190.TabIndex = 30
        Me.CheckBox190.UseVisualStyleBackColor = False
        '
        'CheckBox191
        '
        Me.CheckBox191.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox191.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox191.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox191.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox191.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox191.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox191.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox191.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox191.Name = "CheckBox191"
        Me.CheckBox191.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox191.TabIndex = 29
        Me.CheckBox191.UseVisualStyleBackColor = False
        '
        'CheckBox192
        '
        Me.CheckBox192.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox192.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox192.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox192.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox192.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox192.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox192.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox192.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox192.Name = "CheckBox192"
        Me.CheckBox192.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox192.TabIndex = 28
        Me.CheckBox192.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.CheckBox193)
        Me.Panel7.Controls.Add(Me.CheckBox194)
        Me.Panel7.Controls.Add(Me.CheckBox195)
        Me.Panel7.Controls.Add(Me.CheckBox196)
        Me.Panel7.Controls.Add(Me.CheckBox197)
        Me.Panel7.Controls.Add(Me.CheckBox198)
        Me.Panel7.Controls.Add(Me.CheckBox199)
        Me.Panel7.Controls.Add(Me.CheckBox200)
        Me.Panel7.Controls.Add(Me.CheckBox201)
        Me.Panel7.Controls.Add(Me.CheckBox202)
        Me.Panel7.Controls.Add(Me.CheckBox203)
        Me.Panel7.Controls.Add(Me.CheckBox204)
        Me.Panel7.Controls.Add(Me.CheckBox205)
        Me.Panel7.Controls.Add(Me.CheckBox206)
        Me.Panel7.Controls.Add(Me.CheckBox207)
        Me.Panel7.Controls.Add(Me.CheckBox208)
        Me.Panel7.Controls.Add(Me.CheckBox209)
        Me.Panel7.Controls.Add(Me.CheckBox210)
        Me.Panel7.Controls.Add(Me.CheckBox211)
        Me.Panel7.Controls.Add(Me.CheckBox212)
        Me.Panel7.Controls.Add(Me.CheckBox213)
        Me.Panel7.Controls.Add(Me.CheckBox214)
        Me.Panel7.Controls.Add(Me.CheckBox215)
        Me.Panel7.Controls.Add(Me.CheckBox216)
        Me.Panel7.Controls.Add(Me.CheckBox217)
        Me.Panel7.Controls.Add(Me.CheckBox218)
        Me.Panel7.Controls.Add(Me.CheckBox219)
        Me.Panel7.Controls.Add(Me.CheckBox220)
        Me.Panel7.Controls.Add(Me.CheckBox221)
        Me.Panel7.Controls.Add(Me.CheckBox222)
        Me.Panel7.Controls.Add(Me.CheckBox223)
        Me.Panel7.Controls.Add(Me.CheckBox224)
        Me.Panel7.Location = New System.Drawing.Point(54, 375)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(674, 36)
        Me.Panel7.TabIndex = 60
        '
        'CheckBox193
        '
        Me.CheckBox193.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox193.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox193.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox193.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox193.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox193.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox193.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox193.Location = New System.Drawing.Point(644, 12)
        Me.CheckBox193.Name = "CheckBox193"
        Me.CheckBox193.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox193.TabIndex = 59
        Me.CheckBox193.UseVisualStyleBackColor = False
        '
        'CheckBox194
        '
        Me.CheckBox194.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox194.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox194.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox194.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox194.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox194.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox194.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox194.Location = New System.Drawing.Point(626, 12)
        Me.CheckBox194.Name = "CheckBox194"
        Me.CheckBox194.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox194.TabIndex = 57
        Me.CheckBox194.UseVisualStyleBackColor = False
        '
        'CheckBox195
        '
        Me.CheckBox195.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox195.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox195.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox195.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox195.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox195.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox195.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox195.Location = New System.Drawing.Point(608, 12)
        Me.CheckBox195.Name = "CheckBox195"
        Me.CheckBox195.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox195.TabIndex = 58
        Me.CheckBox195.UseVisualStyleBackColor = False
        '
        'CheckBox196
        '
        Me.CheckBox196.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox196.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox196.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox196.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox196.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox196.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox196.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox196.Location = New System.Drawing.Point(590, 12)
        Me.CheckBox196.Name = "CheckBox196"
        Me.CheckBox196.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox196.TabIndex = 56
        Me.CheckBox196.UseVisualStyleBackColor = False
        '
        'CheckBox197
        '
        Me.CheckBox197.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox197.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox197.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox197.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox197.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox197.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox197.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox197.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox197.Name = "CheckBox197"
        Me.CheckBox197.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox197.TabIndex = 55
        Me.CheckBox197.UseVisualStyleBackColor = False
        '
        'CheckBox198
        '
        Me.CheckBox198.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox198.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox198.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox198.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox198.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox198.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox198.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox198.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox198.Name = "CheckBox198"
        Me.CheckBox198.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox198.TabIndex = 54
        Me.CheckBox198.UseVisualStyleBackColor = False
        '
        'CheckBox199
        '
        Me.CheckBox199.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox199.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox199.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox199.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox199.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox199.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox199.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox199.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox199.Name = "CheckBox199"
        Me.CheckBox199.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox199.TabIndex = 53
        Me.CheckBox199.UseVisualStyleBackColor = False
        '
        'CheckBox200
        '
        Me.CheckBox200.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox200.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox200.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox200.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox200.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox200.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox200.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox200.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox200.Name = "CheckBox200"
        Me.CheckBox200.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox200.TabIndex = 52
        Me.CheckBox200.UseVisualStyleBackColor = False
        '
        'CheckBox201
        '
        Me.CheckBox201.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox201.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox201.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox201.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox201.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox201.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox201.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox201.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox201.Name = "CheckBox201"
        Me.CheckBox201.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox201.TabIndex = 50
        Me.CheckBox201.UseVisualStyleBackColor = False
        '
        'CheckBox202
        '
        Me.CheckBox202.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox202.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox202.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox202.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox202.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox202.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox202.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox202.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox202.Name = "CheckBox202"
        Me.CheckBox202.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox202.TabIndex = 51
        Me.CheckBox202.UseVisualStyleBackColor = False
        '
        'CheckBox203
        '
        Me.CheckBox203.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox203.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox203.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox203.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox203.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox203.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox203.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox203.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox203.Name = "CheckBox203"
        Me.CheckBox203.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox203.TabIndex = 49
        Me.CheckBox203.UseVisualStyleBackColor = False
        '
        'CheckBox204
        '
        Me.CheckBox204.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox204.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox204.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox204.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox204.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox204.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox204.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox204.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox204.Name = "CheckBox204"
        Me.CheckBox204.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox204.TabIndex = 48
        Me.CheckBox204.UseVisualStyleBackColor = False
        '
        'CheckBox205
        '
        Me.CheckBox205.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox205.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox205.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox205.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox205.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox205.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox205.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox205.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox205.Name = "CheckBox205"
        Me.CheckBox205.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox205.TabIndex = 46
        Me.CheckBox205.UseVisualStyleBackColor = False
        '
        'CheckBox206
        '
        Me.CheckBox206.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox206.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox206.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox206.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox206.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox206.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox206.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox206.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox206.Name = "CheckBox206"
        Me.CheckBox206.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox206.TabIndex = 47
        Me.CheckBox206.UseVisualStyleBackColor = False
        '
        'CheckBox207
        '
        Me.CheckBox207.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox207.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox207.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox207.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox207.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox207.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox207.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox207.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox207.Name = "CheckBox207"
        Me.CheckBox207.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox207.TabIndex = 45
        Me.CheckBox207.UseVisualStyleBackColor = False
        '
        'CheckBox208
        '
        Me.CheckBox208.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox208.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox208.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox208.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox208.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox208.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox208.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox208.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox208.Name = "CheckBox208"
        Me.CheckBox208.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox208.TabIndex = 44
        Me.CheckBox208.UseVisualStyleBackColor = False
        '
        'CheckBox209
        '
        Me.CheckBox209.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox209.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox209.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox209.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox209.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox209.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox209.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox209.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox209.Name = "CheckBox209"
        Me.CheckBox209.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox209.TabIndex = 43
        Me.CheckBox209.UseVisualStyleBackColor = False
        '
        'CheckBox210
        '
        Me.CheckBox210.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox210.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox210.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox210.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox210.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox210.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox210.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox210.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox210.Name = "CheckBox210"
        Me.CheckBox210.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox210.TabIndex = 42
        Me.CheckBox210.UseVisualStyleBackColor = False
        '
        'CheckBox211
        '
        Me.CheckBox211.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox211.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox211.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox211.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox211.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox211.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox211.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox211.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox211.Name = "CheckBox211"
        Me.CheckBox211.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox211.TabIndex = 41
        Me.CheckBox211.UseVisualStyleBackColor = False
        '
        'CheckBox212
        '
        Me.CheckBox212.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox212.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox212.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox212.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox212.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox212.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox212.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox212.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox212.Name = "CheckBox212"
        Me.CheckBox212.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox212.TabIndex = 39
        Me.CheckBox212.UseVisualStyleBackColor = False
        '
        'CheckBox213
        '
        Me.CheckBox213.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox213.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox213.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox213.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox213.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox213.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox213.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox213.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox213.Name = "CheckBox213"
        Me.CheckBox213.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox213.TabIndex = 40
        Me.CheckBox213.UseVisualStyleBackColor = False
        '
        'CheckBox214
        '
        Me.CheckBox214.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox214.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox214.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox214.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox214.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox214.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox214.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox214.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox214.Name = "CheckBox214"
        Me.CheckBox214.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox214.TabIndex = 38
        Me.CheckBox214.UseVisualStyleBackColor = False
        '
        'CheckBox215
        '
        Me.CheckBox215.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox215.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox215.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox215.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox215.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox215.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox215.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox215.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox215.Name = "CheckBox215"
        Me.CheckBox215.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox215.TabIndex = 37
        Me.CheckBox215.UseVisualStyleBackColor = False
        '
        'CheckBox216
        '
        Me.CheckBox216.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox216.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox216.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox216.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox216.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox216.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox216.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox216.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox216.Name = "CheckBox216"
        Me.CheckBox216.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox216.TabIndex = 36
        Me.CheckBox216.UseVisualStyleBackColor = False
        '
        'CheckBox217
        '
        Me.CheckBox217.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox217.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox217.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox217.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox217.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox217.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox217.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox217.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox217.Name = "CheckBox217"
        Me.CheckBox217.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox217.TabIndex = 35
        Me.CheckBox217.UseVisualStyleBackColor = False
        '
        'CheckBox218
        '
        Me.CheckBox218.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox218.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox218.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox218.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox218.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox218.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox218.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox218.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox218.Name = "CheckBox218"
        Me.CheckBox218.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox218.TabIndex = 34
        Me.CheckBox218.UseVisualStyleBackColor = False
        '
        'CheckBox219
        '
        Me.CheckBox219.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox219.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox219.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox219.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox219.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox219.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox219.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox219.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox219.Name = "CheckBox219"
        Me.CheckBox219.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox219.TabIndex = 33
        Me.CheckBox219.UseVisualStyleBackColor = False
        '
        'CheckBox220
        '
        Me.CheckBox220.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox220.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox220.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox220.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox220.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox220.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox220.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox220.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox220.Name = "CheckBox220"
        Me.CheckBox220.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox220.TabIndex = 32
        Me.CheckBox220.UseVisualStyleBackColor = False
        '
        'CheckBox221
        '
        Me.CheckBox221.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox221.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox221.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox221.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox221.FlatAppearance.BorderColor = System.Drawing.Color.Blue
    End Sub
#End Region

End Class

Partial Class PulmBitEditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBox98.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox98.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox98.Location = New System.Drawing.Point(626, 12)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox98.TabIndex = 57
        Me.CheckBox98.UseVisualStyleBackColor = False
        '
        'CheckBox99
        '
        Me.CheckBox99.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox99.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox99.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox99.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox99.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox99.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox99.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox99.Location = New System.Drawing.Point(608, 12)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox99.TabIndex = 58
        Me.CheckBox99.UseVisualStyleBackColor = False
        '
        'CheckBox100
        '
        Me.CheckBox100.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox100.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox100.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox100.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox100.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox100.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox100.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox100.Location = New System.Drawing.Point(590, 12)
        Me.CheckBox100.Name = "CheckBox100"
        Me.CheckBox100.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox100.TabIndex = 56
        Me.CheckBox100.UseVisualStyleBackColor = False
        '
        'CheckBox101
        '
        Me.CheckBox101.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox101.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox101.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox101.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox101.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox101.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox101.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox101.Name = "CheckBox101"
        Me.CheckBox101.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox101.TabIndex = 55
        Me.CheckBox101.UseVisualStyleBackColor = False
        '
        'CheckBox102
        '
        Me.CheckBox102.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox102.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox102.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox102.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox102.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox102.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox102.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox102.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox102.Name = "CheckBox102"
        Me.CheckBox102.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox102.TabIndex = 54
        Me.CheckBox102.UseVisualStyleBackColor = False
        '
        'CheckBox103
        '
        Me.CheckBox103.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox103.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox103.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox103.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox103.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox103.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox103.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox103.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox103.Name = "CheckBox103"
        Me.CheckBox103.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox103.TabIndex = 53
        Me.CheckBox103.UseVisualStyleBackColor = False
        '
        'CheckBox104
        '
        Me.CheckBox104.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox104.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox104.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox104.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox104.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox104.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox104.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox104.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox104.Name = "CheckBox104"
        Me.CheckBox104.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox104.TabIndex = 52
        Me.CheckBox104.UseVisualStyleBackColor = False
        '
        'CheckBox105
        '
        Me.CheckBox105.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox105.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox105.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox105.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox105.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox105.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox105.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox105.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox105.Name = "CheckBox105"
        Me.CheckBox105.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox105.TabIndex = 50
        Me.CheckBox105.UseVisualStyleBackColor = False
        '
        'CheckBox106
        '
        Me.CheckBox106.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox106.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox106.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox106.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox106.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox106.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox106.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox106.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox106.Name = "CheckBox106"
        Me.CheckBox106.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox106.TabIndex = 51
        Me.CheckBox106.UseVisualStyleBackColor = False
        '
        'CheckBox107
        '
        Me.CheckBox107.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox107.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox107.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox107.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox107.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox107.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox107.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox107.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox107.Name = "CheckBox107"
        Me.CheckBox107.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox107.TabIndex = 49
        Me.CheckBox107.UseVisualStyleBackColor = False
        '
        'CheckBox108
        '
        Me.CheckBox108.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox108.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox108.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox108.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox108.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox108.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox108.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox108.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox108.Name = "CheckBox108"
        Me.CheckBox108.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox108.TabIndex = 48
        Me.CheckBox108.UseVisualStyleBackColor = False
        '
        'CheckBox109
        '
        Me.CheckBox109.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox109.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox109.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox109.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox109.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox109.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox109.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox109.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox109.Name = "CheckBox109"
        Me.CheckBox109.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox109.TabIndex = 46
        Me.CheckBox109.UseVisualStyleBackColor = False
        '
        'CheckBox110
        '
        Me.CheckBox110.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox110.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox110.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox110.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox110.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox110.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox110.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox110.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox110.Name = "CheckBox110"
        Me.CheckBox110.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox110.TabIndex = 47
        Me.CheckBox110.UseVisualStyleBackColor = False
        '
        'CheckBox111
        '
        Me.CheckBox111.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox111.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox111.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox111.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox111.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox111.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox111.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox111.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox111.Name = "CheckBox111"
        Me.CheckBox111.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox111.TabIndex = 45
        Me.CheckBox111.UseVisualStyleBackColor = False
        '
        'CheckBox112
        '
        Me.CheckBox112.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox112.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox112.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox112.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox112.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox112.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox112.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox112.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox112.Name = "CheckBox112"
        Me.CheckBox112.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox112.TabIndex = 44
        Me.CheckBox112.UseVisualStyleBackColor = False
        '
        'CheckBox113
        '
        Me.CheckBox113.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox113.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox113.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox113.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox113.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox113.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox113.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox113.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox113.Name = "CheckBox113"
        Me.CheckBox113.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox113.TabIndex = 43
        Me.CheckBox113.UseVisualStyleBackColor = False
        '
        'CheckBox114
        '
        Me.CheckBox114.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox114.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox114.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox114.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox114.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox114.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox114.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox114.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox114.Name = "CheckBox114"
        Me.CheckBox114.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox114.TabIndex = 42
        Me.CheckBox114.UseVisualStyleBackColor = False
        '
        'CheckBox115
        '
        Me.CheckBox115.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox115.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox115.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox115.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox115.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox115.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox115.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox115.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox115.Name = "CheckBox115"
        Me.CheckBox115.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox115.TabIndex = 41
        Me.CheckBox115.UseVisualStyleBackColor = False
        '
        'CheckBox116
        '
        Me.CheckBox116.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox116.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox116.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox116.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox116.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox116.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox116.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox116.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox116.Name = "CheckBox116"
        Me.CheckBox116.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox116.TabIndex = 39
        Me.CheckBox116.UseVisualStyleBackColor = False
        '
        'CheckBox117
        '
        Me.CheckBox117.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox117.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox117.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox117.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox117.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox117.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox117.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox117.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox117.Name = "CheckBox117"
        Me.CheckBox117.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox117.TabIndex = 40
        Me.CheckBox117.UseVisualStyleBackColor = False
        '
        'CheckBox118
        '
        Me.CheckBox118.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox118.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox118.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox118.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox118.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox118.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox118.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox118.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox118.Name = "CheckBox118"
        Me.CheckBox118.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox118.TabIndex = 38
        Me.CheckBox118.UseVisualStyleBackColor = False
        '
        'CheckBox119
        '
        Me.CheckBox119.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox119.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox119.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox119.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox119.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox119.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox119.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox119.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox119.Name = "CheckBox119"
        Me.CheckBox119.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox119.TabIndex = 37
        Me.CheckBox119.UseVisualStyleBackColor = False
        '
        'CheckBox120
        '
        Me.CheckBox120.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox120.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox120.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox120.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox120.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox120.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox120.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox120.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox120.Name = "CheckBox120"
        Me.CheckBox120.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox120.TabIndex = 36
        Me.CheckBox120.UseVisualStyleBackColor = False
        '
        'CheckBox121
        '
        Me.CheckBox121.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox121.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox121.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox121.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox121.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox121.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox121.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox121.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox121.Name = "CheckBox121"
        Me.CheckBox121.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox121.TabIndex = 35
        Me.CheckBox121.UseVisualStyleBackColor = False
        '
        'CheckBox122
        '
        Me.CheckBox122.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox122.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox122.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox122.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox122.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox122.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox122.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox122.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox122.Name = "CheckBox122"
        Me.CheckBox122.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox122.TabIndex = 34
        Me.CheckBox122.UseVisualStyleBackColor = False
        '
        'CheckBox123
        '
        Me.CheckBox123.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox123.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox123.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox123.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox123.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox123.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox123.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox123.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox123.Name = "CheckBox123"
        Me.CheckBox123.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox123.TabIndex = 33
        Me.CheckBox123.UseVisualStyleBackColor = False
        '
        'CheckBox124
        '
        Me.CheckBox124.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox124.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox124.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox124.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox124.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox124.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox124.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox124.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox124.Name = "CheckBox124"
        Me.CheckBox124.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox124.TabIndex = 32
        Me.CheckBox124.UseVisualStyleBackColor = False
        '
        'CheckBox125
        '
        Me.CheckBox125.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox125.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox125.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox125.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox125.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox125.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox125.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox125.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox125.Name = "CheckBox125"
        Me.CheckBox125.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox125.TabIndex = 31
        Me.CheckBox125.UseVisualStyleBackColor = False
        '
        'CheckBox126
        '
        Me.CheckBox126.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox126.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox126.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox126.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox126.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox126.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox126.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox126.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox126.Name = "CheckBox126"
        Me.CheckBox126.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox126.TabIndex = 30
        Me.CheckBox126.UseVisualStyleBackColor = False
        '
        'CheckBox127
        '
        Me.CheckBox127.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox127.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox127.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox127.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox127.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox127.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox127.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox127.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox127.Name = "CheckBox127"
        Me.CheckBox127.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox127.TabIndex = 29
        Me.CheckBox127.UseVisualStyleBackColor = False
        '
        'CheckBox128
        '
        Me.CheckBox128.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox128.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox128.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox128.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox128.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox128.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox128.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox128.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox128.Name = "CheckBox128"
        Me.CheckBox128.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox128.TabIndex = 28
        Me.CheckBox128.UseVisualStyleBackColor = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.CheckBox129)
        Me.Panel5.Controls.Add(Me.CheckBox130)
        Me.Panel5.Controls.Add(Me.CheckBox131)
        Me.Panel5.Controls.Add(Me.CheckBox132)
        Me.Panel5.Controls.Add(Me.CheckBox133)
        Me.Panel5.Controls.Add(Me.CheckBox134)
        Me.Panel5.Controls.Add(Me.CheckBox135)
        Me.Panel5.Controls.Add(Me.CheckBox136)
        Me.Panel5.Controls.Add(Me.CheckBox137)
        Me.Panel5.Controls.Add(Me.CheckBox138)
        Me.Panel5.Controls.Add(Me.CheckBox139)
        Me.Panel5.Controls.Add(Me.CheckBox140)
        Me.Panel5.Controls.Add(Me.CheckBox141)
        Me.Panel5.Controls.Add(Me.CheckBox142)
        Me.Panel5.Controls.Add(Me.CheckBox143)
        Me.Panel5.Controls.Add(Me.CheckBox144)
        Me.Panel5.Controls.Add(Me.CheckBox145)
        Me.Panel5.Controls.Add(Me.CheckBox146)
        Me.Panel5.Controls.Add(Me.CheckBox147)
        Me.Panel5.Controls.Add(Me.CheckBox148)
        Me.Panel5.Controls.Add(Me.CheckBox149)
        Me.Panel5.Controls.Add(Me.CheckBox150)
        Me.Panel5.Controls.Add(Me.CheckBox151)
        Me.Panel5.Controls.Add(Me.CheckBox152)
        Me.Panel5.Controls.Add(Me.CheckBox153)
        Me.Panel5.Controls.Add(Me.CheckBox154)
        Me.Panel5.Controls.Add(Me.CheckBox155)
        Me.Panel5.Controls.Add(Me.CheckBox156)
        Me.Panel5.Controls.Add(Me.CheckBox157)
        Me.Panel5.Controls.Add(Me.CheckBox158)
        Me.Panel5.Controls.Add(Me.CheckBox159)
        Me.Panel5.Controls.Add(Me.CheckBox160)
        Me.Panel5.Location = New System.Drawing.Point(54, 264)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(674, 36)
        Me.Panel5.TabIndex = 60
        '
        'CheckBox129
        '
        Me.CheckBox129.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox129.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox129.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox129.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox129.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox129.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox129.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox129.Location = New System.Drawing.Point(644, 12)
        Me.CheckBox129.Name = "CheckBox129"
        Me.CheckBox129.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox129.TabIndex = 59
        Me.CheckBox129.UseVisualStyleBackColor = False
        '
        'CheckBox130
        '
        Me.CheckBox130.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox130.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox130.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox130.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox130.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox130.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox130.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox130.Location = New System.Drawing.Point(626, 12)
        Me.CheckBox130.Name = "CheckBox130"
        Me.CheckBox130.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox130.TabIndex = 57
        Me.CheckBox130.UseVisualStyleBackColor = False
        '
        'CheckBox131
        '
        Me.CheckBox131.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox131.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox131.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox131.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox131.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox131.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox131.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox131.Location = New System.Drawing.Point(608, 12)
        Me.CheckBox131.Name = "CheckBox131"
        Me.CheckBox131.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox131.TabIndex = 58
        Me.CheckBox131.UseVisualStyleBackColor = False
        '
        'CheckBox132
        '
        Me.CheckBox132.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox132.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox132.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox132.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox132.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox132.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox132.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox132.Location = New System.Drawing.Point(590, 12)
        Me.CheckBox132.Name = "CheckBox132"
        Me.CheckBox132.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox132.TabIndex = 56
        Me.CheckBox132.UseVisualStyleBackColor = False
        '
        'CheckBox133
        '
        Me.CheckBox133.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox133.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox133.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox133.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox133.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox133.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox133.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox133.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox133.Name = "CheckBox133"
        Me.CheckBox133.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox133.TabIndex = 55
        Me.CheckBox133.UseVisualStyleBackColor = False
        '
        'CheckBox134
        '
        Me.CheckBox134.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox134.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox134.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox134.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox134.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox134.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox134.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox134.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox134.Name = "CheckBox134"
        Me.CheckBox134.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox134.TabIndex = 54
        Me.CheckBox134.UseVisualStyleBackColor = False
        '
        'CheckBox135
        '
        Me.CheckBox135.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox135.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox135.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox135.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox135.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox135.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox135.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox135.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox135.Name = "CheckBox135"
        Me.CheckBox135.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox135.TabIndex = 53
        Me.CheckBox135.UseVisualStyleBackColor = False
        '
        'CheckBox136
        '
        Me.CheckBox136.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox136.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox136.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox136.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox136.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox136.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox136.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox136.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox136.Name = "CheckBox136"
        Me.CheckBox136.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox136.TabIndex = 52
        Me.CheckBox136.UseVisualStyleBackColor = False
        '
        'CheckBox137
        '
        Me.CheckBox137.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox137.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox137.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox137.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox137.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox137.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox137.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox137.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox137.Name = "CheckBox137"
        Me.CheckBox137.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox137.TabIndex = 50
        Me.CheckBox137.UseVisualStyleBackColor = False
        '
        'CheckBox138
        '
        Me.CheckBox138.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox138.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox138.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox138.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox138.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox138.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox138.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox138.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox138.Name = "CheckBox138"
        Me.CheckBox138.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox138.TabIndex = 51
        Me.CheckBox138.UseVisualStyleBackColor = False
        '
        'CheckBox139
        '
        Me.CheckBox139.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox139.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox139.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox139.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox139.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox139.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox139.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox139.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox139.Name = "CheckBox139"
        Me.CheckBox139.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox139.TabIndex = 49
        Me.CheckBox139.UseVisualStyleBackColor = False
        '
        'CheckBox140
        '
        Me.CheckBox140.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox140.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox140.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox140.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox140.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox140.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox140.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox140.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox140.Name = "CheckBox140"
        Me.CheckBox140.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox140.TabIndex = 48
        Me.CheckBox140.UseVisualStyleBackColor = False
        '
        'CheckBox141
        '
        Me.CheckBox141.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox141.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox141.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox141.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox141.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox141.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox141.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox141.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox141.Name = "CheckBox141"
        Me.CheckBox141.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox141.TabIndex = 46
        Me.CheckBox141.UseVisualStyleBackColor = False
        '
        'CheckBox142
        '
        Me.CheckBox142.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox142.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox142.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox142.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox142.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox142.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox142.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox142.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox142.Name = "CheckBox142"
        Me.CheckBox142.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox142.TabIndex = 47
        Me.CheckBox142.UseVisualStyleBackColor = False
        '
        'CheckBox143
        '
        Me.CheckBox143.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox143.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox143.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox143.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox143.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox143.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox143.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox143.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox143.Name = "CheckBox143"
        Me.CheckBox143.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox143.TabIndex = 45
        Me.CheckBox143.UseVisualStyleBackColor = False
        '
        'CheckBox144
        '
        Me.CheckBox144.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox144.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox144.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox144.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox144.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox144.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox144.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox144.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox144.Name = "CheckBox144"
        Me.CheckBox144.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox144.TabIndex = 44
        Me.CheckBox144.UseVisualStyleBackColor = False
        '
        'CheckBox145
        '
        Me.CheckBox145.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox145.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox145.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox145.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox145.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox145.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox145.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox145.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox145.Name = "CheckBox145"
        Me.CheckBox145.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox145.TabIndex = 43
        Me.CheckBox145.UseVisualStyleBackColor = False
        '
        'CheckBox146
        '
        Me.CheckBox146.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox146.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox146.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox146.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox146.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox146.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox146.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox146.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox146.Name = "CheckBox146"
        Me.CheckBox146.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox146.TabIndex = 42
        Me.CheckBox146.UseVisualStyleBackColor = False
        '
        'CheckBox147
        '
        Me.CheckBox147.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox147.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox147.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox147.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox147.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox147.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox147.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox147.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox147.Name = "CheckBox147"
        Me.CheckBox147.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox147.TabIndex = 41
        Me.CheckBox147.UseVisualStyleBackColor = False
        '
        'CheckBox148
        '
        Me.CheckBox148.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox148.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox148.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox148.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox148.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox148.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox148.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox148.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox148.Name = "CheckBox148"
        Me.CheckBox148.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox148.TabIndex = 39
        Me.CheckBox148.UseVisualStyleBackColor = False
        '
        'CheckBox149
        '
        Me.CheckBox149.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox149.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox149.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox149.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox149.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox149.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox149.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox149.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox149.Name = "CheckBox149"
        Me.CheckBox149.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox149.TabIndex = 40
        Me.CheckBox149.UseVisualStyleBackColor = False
        '
        'CheckBox150
        '
        Me.CheckBox150.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox150.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox150.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox150.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox150.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox150.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox150.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox150.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox150.Name = "CheckBox150"
        Me.CheckBox150.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox150.TabIndex = 38
        Me.CheckBox150.UseVisualStyleBackColor = False
        '
        'CheckBox151
        '
        Me.CheckBox151.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox151.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox151.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox151.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox151.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox151.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox151.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox151.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox151.Name = "CheckBox151"
        Me.CheckBox151.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox151.TabIndex = 37
        Me.CheckBox151.UseVisualStyleBackColor = False
        '
        'CheckBox152
        '
        Me.CheckBox152.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox152.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox152.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox152.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox152.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox152.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox152.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox152.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox152.Name = "CheckBox152"
        Me.CheckBox152.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox152.TabIndex = 36
        Me.CheckBox152.UseVisualStyleBackColor = False
        '
        'CheckBox153
        '
        Me.CheckBox153.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox153.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox153.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox153.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox153.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox153.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox153.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox153.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox153.Name = "CheckBox153"
        Me.CheckBox153.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox153.TabIndex = 35
        Me.CheckBox153.UseVisualStyleBackColor = False
        '
        'CheckBox154
        '
        Me.CheckBox154.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox154.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox154.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox154.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox154.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox154.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox154.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox154.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox154.Name = "CheckBox154"
        Me.CheckBox154.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox154.TabIndex = 34
        Me.CheckBox154.UseVisualStyleBackColor = False
        '
        'CheckBox155
        '
        Me.CheckBox155.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox155.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox155.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox155.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox155.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox155.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox155.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox155.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox155.Name = "CheckBox155"
        Me.CheckBox155.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox155.TabIndex = 33
        Me.CheckBox155.UseVisualStyleBackColor = False
        '
        'CheckBox156
        '
        Me.CheckBox156.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox156.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox156.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox156.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox156.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox156.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox156.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox156.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox156.Name = "CheckBox156"
        Me.CheckBox156.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox156.TabIndex = 32
        Me.CheckBox156.UseVisualStyleBackColor = False
        '
        'CheckBox157
        '
        Me.CheckBox157.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox157.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox157.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox157.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox157.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox157.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox157.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox157.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox157.Name = "CheckBox157"
        Me.CheckBox157.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox157.TabIndex = 31
        Me.CheckBox157.UseVisualStyleBackColor = False
        '
        'CheckBox158
        '
        Me.CheckBox158.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox158.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox158.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox158.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox158.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox158.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox158.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox158.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox158.Name = "CheckBox158"
        Me.CheckBox158.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox158.TabIndex = 30
        Me.CheckBox158.UseVisualStyleBackColor = False
        '
        'CheckBox159
        '
        Me.CheckBox159.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox159.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox159.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox159.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox159.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox159.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox159.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox159.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox159.Name = "CheckBox159"
        Me.CheckBox159.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox159.TabIndex = 29
        Me.CheckBox159.UseVisualStyleBackColor = False
        '
        'CheckBox160
        '
        Me.CheckBox160.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox160.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox160.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox160.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox160.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox160.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox160.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox160.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox160.Name = "CheckBox160"
        Me.CheckBox160.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox160.TabIndex = 28
        Me.CheckBox160.UseVisualStyleBackColor = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.CheckBox161)
        Me.Panel6.Controls.Add(Me.CheckBox162)
        Me.Panel6.Controls.Add(Me.CheckBox163)
        Me.Panel6.Controls.Add(Me.CheckBox164)
    End Sub
End Class

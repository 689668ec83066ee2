Partial Class PulmBitEditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.CheckBox221.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox221.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox221.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox221.Name = "CheckBox221"
        Me.CheckBox221.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox221.TabIndex = 31
        Me.CheckBox221.UseVisualStyleBackColor = False
        '
        'CheckBox222
        '
        Me.CheckBox222.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox222.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox222.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox222.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox222.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox222.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox222.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox222.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox222.Name = "CheckBox222"
        Me.CheckBox222.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox222.TabIndex = 30
        Me.CheckBox222.UseVisualStyleBackColor = False
        '
        'CheckBox223
        '
        Me.CheckBox223.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox223.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox223.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox223.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox223.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox223.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox223.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox223.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox223.Name = "CheckBox223"
        Me.CheckBox223.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox223.TabIndex = 29
        Me.CheckBox223.UseVisualStyleBackColor = False
        '
        'CheckBox224
        '
        Me.CheckBox224.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox224.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox224.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox224.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox224.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox224.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox224.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox224.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox224.Name = "CheckBox224"
        Me.CheckBox224.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox224.TabIndex = 28
        Me.CheckBox224.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.CheckBox225)
        Me.Panel8.Controls.Add(Me.CheckBox226)
        Me.Panel8.Controls.Add(Me.CheckBox227)
        Me.Panel8.Controls.Add(Me.CheckBox228)
        Me.Panel8.Controls.Add(Me.CheckBox229)
        Me.Panel8.Controls.Add(Me.CheckBox230)
        Me.Panel8.Controls.Add(Me.CheckBox231)
        Me.Panel8.Controls.Add(Me.CheckBox232)
        Me.Panel8.Controls.Add(Me.CheckBox233)
        Me.Panel8.Controls.Add(Me.CheckBox234)
        Me.Panel8.Controls.Add(Me.CheckBox235)
        Me.Panel8.Controls.Add(Me.CheckBox236)
        Me.Panel8.Controls.Add(Me.CheckBox237)
        Me.Panel8.Controls.Add(Me.CheckBox238)
        Me.Panel8.Controls.Add(Me.CheckBox239)
        Me.Panel8.Controls.Add(Me.CheckBox240)
        Me.Panel8.Controls.Add(Me.CheckBox241)
        Me.Panel8.Controls.Add(Me.CheckBox242)
        Me.Panel8.Controls.Add(Me.CheckBox243)
        Me.Panel8.Controls.Add(Me.CheckBox244)
        Me.Panel8.Controls.Add(Me.CheckBox245)
        Me.Panel8.Controls.Add(Me.CheckBox246)
        Me.Panel8.Controls.Add(Me.CheckBox247)
        Me.Panel8.Controls.Add(Me.CheckBox248)
        Me.Panel8.Controls.Add(Me.CheckBox249)
        Me.Panel8.Controls.Add(Me.CheckBox250)
        Me.Panel8.Controls.Add(Me.CheckBox251)
        Me.Panel8.Controls.Add(Me.CheckBox252)
        Me.Panel8.Controls.Add(Me.CheckBox253)
        Me.Panel8.Controls.Add(Me.CheckBox254)
        Me.Panel8.Controls.Add(Me.CheckBox255)
        Me.Panel8.Controls.Add(Me.CheckBox256)
        Me.Panel8.Location = New System.Drawing.Point(54, 431)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(674, 36)
        Me.Panel8.TabIndex = 60
        '
        'CheckBox225
        '
        Me.CheckBox225.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox225.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox225.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox225.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox225.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox225.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox225.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox225.Location = New System.Drawing.Point(644, 12)
        Me.CheckBox225.Name = "CheckBox225"
        Me.CheckBox225.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox225.TabIndex = 59
        Me.CheckBox225.UseVisualStyleBackColor = False
        '
        'CheckBox226
        '
        Me.CheckBox226.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox226.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox226.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox226.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox226.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox226.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox226.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox226.Location = New System.Drawing.Point(626, 12)
        Me.CheckBox226.Name = "CheckBox226"
        Me.CheckBox226.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox226.TabIndex = 57
        Me.CheckBox226.UseVisualStyleBackColor = False
        '
        'CheckBox227
        '
        Me.CheckBox227.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox227.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox227.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox227.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox227.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox227.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox227.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox227.Location = New System.Drawing.Point(608, 12)
        Me.CheckBox227.Name = "CheckBox227"
        Me.CheckBox227.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox227.TabIndex = 58
        Me.CheckBox227.UseVisualStyleBackColor = False
        '
        'CheckBox228
        '
        Me.CheckBox228.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox228.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox228.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox228.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox228.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox228.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox228.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox228.Location = New System.Drawing.Point(590, 12)
        Me.CheckBox228.Name = "CheckBox228"
        Me.CheckBox228.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox228.TabIndex = 56
        Me.CheckBox228.UseVisualStyleBackColor = False
        '
        'CheckBox229
        '
        Me.CheckBox229.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox229.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox229.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox229.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox229.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox229.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox229.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox229.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox229.Name = "CheckBox229"
        Me.CheckBox229.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox229.TabIndex = 55
        Me.CheckBox229.UseVisualStyleBackColor = False
        '
        'CheckBox230
        '
        Me.CheckBox230.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox230.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox230.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox230.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox230.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox230.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox230.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox230.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox230.Name = "CheckBox230"
        Me.CheckBox230.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox230.TabIndex = 54
        Me.CheckBox230.UseVisualStyleBackColor = False
        '
        'CheckBox231
        '
        Me.CheckBox231.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox231.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox231.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox231.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox231.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox231.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox231.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox231.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox231.Name = "CheckBox231"
        Me.CheckBox231.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox231.TabIndex = 53
        Me.CheckBox231.UseVisualStyleBackColor = False
        '
        'CheckBox232
        '
        Me.CheckBox232.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox232.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox232.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox232.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox232.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox232.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox232.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox232.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox232.Name = "CheckBox232"
        Me.CheckBox232.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox232.TabIndex = 52
        Me.CheckBox232.UseVisualStyleBackColor = False
        '
        'CheckBox233
        '
        Me.CheckBox233.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox233.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox233.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox233.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox233.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox233.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox233.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox233.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox233.Name = "CheckBox233"
        Me.CheckBox233.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox233.TabIndex = 50
        Me.CheckBox233.UseVisualStyleBackColor = False
        '
        'CheckBox234
        '
        Me.CheckBox234.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox234.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox234.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox234.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox234.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox234.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox234.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox234.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox234.Name = "CheckBox234"
        Me.CheckBox234.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox234.TabIndex = 51
        Me.CheckBox234.UseVisualStyleBackColor = False
        '
        'CheckBox235
        '
        Me.CheckBox235.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox235.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox235.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox235.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox235.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox235.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox235.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox235.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox235.Name = "CheckBox235"
        Me.CheckBox235.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox235.TabIndex = 49
        Me.CheckBox235.UseVisualStyleBackColor = False
        '
        'CheckBox236
        '
        Me.CheckBox236.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox236.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox236.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox236.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox236.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox236.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox236.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox236.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox236.Name = "CheckBox236"
        Me.CheckBox236.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox236.TabIndex = 48
        Me.CheckBox236.UseVisualStyleBackColor = False
        '
        'CheckBox237
        '
        Me.CheckBox237.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox237.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox237.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox237.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox237.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox237.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox237.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox237.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox237.Name = "CheckBox237"
        Me.CheckBox237.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox237.TabIndex = 46
        Me.CheckBox237.UseVisualStyleBackColor = False
        '
        'CheckBox238
        '
        Me.CheckBox238.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox238.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox238.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox238.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox238.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox238.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox238.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox238.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox238.Name = "CheckBox238"
        Me.CheckBox238.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox238.TabIndex = 47
        Me.CheckBox238.UseVisualStyleBackColor = False
        '
        'CheckBox239
        '
        Me.CheckBox239.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox239.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox239.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox239.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox239.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox239.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox239.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox239.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox239.Name = "CheckBox239"
        Me.CheckBox239.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox239.TabIndex = 45
        Me.CheckBox239.UseVisualStyleBackColor = False
        '
        'CheckBox240
        '
        Me.CheckBox240.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox240.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox240.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox240.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox240.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox240.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox240.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox240.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox240.Name = "CheckBox240"
        Me.CheckBox240.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox240.TabIndex = 44
        Me.CheckBox240.UseVisualStyleBackColor = False
        '
        'CheckBox241
        '
        Me.CheckBox241.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox241.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox241.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox241.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox241.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox241.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox241.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox241.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox241.Name = "CheckBox241"
        Me.CheckBox241.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox241.TabIndex = 43
        Me.CheckBox241.UseVisualStyleBackColor = False
        '
        'CheckBox242
        '
        Me.CheckBox242.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox242.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox242.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox242.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox242.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox242.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox242.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox242.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox242.Name = "CheckBox242"
        Me.CheckBox242.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox242.TabIndex = 42
        Me.CheckBox242.UseVisualStyleBackColor = False
        '
        'CheckBox243
        '
        Me.CheckBox243.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox243.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox243.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox243.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox243.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox243.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox243.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox243.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox243.Name = "CheckBox243"
        Me.CheckBox243.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox243.TabIndex = 41
        Me.CheckBox243.UseVisualStyleBackColor = False
        '
        'CheckBox244
        '
        Me.CheckBox244.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox244.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox244.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox244.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox244.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox244.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox244.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox244.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox244.Name = "CheckBox244"
        Me.CheckBox244.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox244.TabIndex = 39
        Me.CheckBox244.UseVisualStyleBackColor = False
        '
        'CheckBox245
        '
        Me.CheckBox245.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox245.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox245.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox245.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox245.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox245.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox245.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox245.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox245.Name = "CheckBox245"
        Me.CheckBox245.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox245.TabIndex = 40
        Me.CheckBox245.UseVisualStyleBackColor = False
        '
        'CheckBox246
        '
        Me.CheckBox246.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox246.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox246.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox246.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox246.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox246.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox246.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox246.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox246.Name = "CheckBox246"
        Me.CheckBox246.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox246.TabIndex = 38
        Me.CheckBox246.UseVisualStyleBackColor = False
        '
        'CheckBox247
        '
        Me.CheckBox247.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox247.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox247.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox247.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox247.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox247.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox247.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox247.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox247.Name = "CheckBox247"
        Me.CheckBox247.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox247.TabIndex = 37
        Me.CheckBox247.UseVisualStyleBackColor = False
        '
        'CheckBox248
        '
        Me.CheckBox248.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox248.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox248.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox248.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox248.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox248.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox248.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox248.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox248.Name = "CheckBox248"
        Me.CheckBox248.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox248.TabIndex = 36
        Me.CheckBox248.UseVisualStyleBackColor = False
        '
        'CheckBox249
        '
        Me.CheckBox249.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox249.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox249.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox249.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox249.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox249.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox249.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox249.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox249.Name = "CheckBox249"
        Me.CheckBox249.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox249.TabIndex = 35
        Me.CheckBox249.UseVisualStyleBackColor = False
        '
        'CheckBox250
        '
        Me.CheckBox250.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox250.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox250.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox250.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox250.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox250.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox250.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox250.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox250.Name = "CheckBox250"
        Me.CheckBox250.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox250.TabIndex = 34
        Me.CheckBox250.UseVisualStyleBackColor = False
        '
        'CheckBox251
        '
        Me.CheckBox251.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox251.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox251.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox251.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox251.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox251.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox251.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox251.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox251.Name = "CheckBox251"
        Me.CheckBox251.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox251.TabIndex = 33
        Me.CheckBox251.UseVisualStyleBackColor = False
        '
        'CheckBox252
        '
        Me.CheckBox252.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox252.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox252.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox252.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox252.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox252.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox252.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox252.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox252.Name = "CheckBox252"
        Me.CheckBox252.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox252.TabIndex = 32
        Me.CheckBox252.UseVisualStyleBackColor = False
        '
        'CheckBox253
        '
        Me.CheckBox253.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox253.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox253.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox253.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox253.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox253.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox253.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox253.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox253.Name = "CheckBox253"
        Me.CheckBox253.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox253.TabIndex = 31
        Me.CheckBox253.UseVisualStyleBackColor = False
        '
        'CheckBox254
        '
        Me.CheckBox254.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox254.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox254.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox254.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox254.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox254.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox254.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox254.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox254.Name = "CheckBox254"
        Me.CheckBox254.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox254.TabIndex = 30
        Me.CheckBox254.UseVisualStyleBackColor = False
        '
        'CheckBox255
        '
        Me.CheckBox255.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox255.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox255.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox255.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox255.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox255.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox255.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox255.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox255.Name = "CheckBox255"
        Me.CheckBox255.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox255.TabIndex = 29
        Me.CheckBox255.UseVisualStyleBackColor = False
        '
        'CheckBox256
        '
        Me.CheckBox256.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox256.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox256.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox256.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox256.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox256.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox256.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox256.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox256.Name = "CheckBox256"
        Me.CheckBox256.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox256.TabIndex = 28
        Me.CheckBox256.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(13, 13)
        Me.Label3.TabIndex = 62
        Me.Label3.Text = "1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 120)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(13, 13)
        Me.Label4.TabIndex = 63
        Me.Label4.Text = "2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(13, 172)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(13, 13)
        Me.Label5.TabIndex = 64
        Me.Label5.Text = "3"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 225)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(13, 13)
        Me.Label6.TabIndex = 65
        Me.Label6.Text = "4"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 277)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(13, 13)
        Me.Label8.TabIndex = 66
        Me.Label8.Text = "5"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(13, 335)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(13, 13)
        Me.Label9.TabIndex = 67
        Me.Label9.Text = "6"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(13, 388)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(13, 13)
        Me.Label10.TabIndex = 68
        Me.Label10.Text = "7"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(13, 444)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(13, 13)
        Me.Label11.TabIndex = 69
        Me.Label11.Text = "8"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(386, 16)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 70
        Me.Label7.Text = "Label7"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.Location = New System.Drawing.Point(16, 559)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.Size = New System.Drawing.Size(712, 102)
        Me.RichTextBox1.TabIndex = 71
        Me.RichTextBox1.Text = ""
        '
        'PulmBitEditor
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(744, 708)
        Me.Controls.Add(Me.RichTextBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ButtonClear)
        Me.Controls.Add(Me.NumericUpDown1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PulmBitsEditor)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "PulmBitEditor"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "PulmBitEditor"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class

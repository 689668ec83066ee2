Partial Public Class PulmBitEditor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        Me.CheckBox37.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox37.TabIndex = 55
        Me.CheckBox37.UseVisualStyleBackColor = False
        '
        'CheckBox38
        '
        Me.CheckBox38.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox38.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox38.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox38.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox38.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox38.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox38.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox38.Name = "CheckBox38"
        Me.CheckBox38.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox38.TabIndex = 54
        Me.CheckBox38.UseVisualStyleBackColor = False
        '
        'CheckBox39
        '
        Me.CheckBox39.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox39.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox39.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox39.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox39.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox39.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox39.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox39.TabIndex = 53
        Me.CheckBox39.UseVisualStyleBackColor = False
        '
        'CheckBox40
        '
        Me.CheckBox40.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox40.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox40.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox40.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox40.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox40.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox40.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox40.Name = "CheckBox40"
        Me.CheckBox40.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox40.TabIndex = 52
        Me.CheckBox40.UseVisualStyleBackColor = False
        '
        'CheckBox41
        '
        Me.CheckBox41.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox41.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox41.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox41.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox41.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox41.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox41.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox41.Name = "CheckBox41"
        Me.CheckBox41.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox41.TabIndex = 50
        Me.CheckBox41.UseVisualStyleBackColor = False
        '
        'CheckBox42
        '
        Me.CheckBox42.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox42.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox42.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox42.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox42.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox42.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox42.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox42.Name = "CheckBox42"
        Me.CheckBox42.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox42.TabIndex = 51
        Me.CheckBox42.UseVisualStyleBackColor = False
        '
        'CheckBox43
        '
        Me.CheckBox43.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox43.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox43.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox43.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox43.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox43.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox43.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox43.TabIndex = 49
        Me.CheckBox43.UseVisualStyleBackColor = False
        '
        'CheckBox44
        '
        Me.CheckBox44.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox44.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox44.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox44.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox44.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox44.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox44.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox44.Name = "CheckBox44"
        Me.CheckBox44.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox44.TabIndex = 48
        Me.CheckBox44.UseVisualStyleBackColor = False
        '
        'CheckBox45
        '
        Me.CheckBox45.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox45.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox45.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox45.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox45.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox45.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox45.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox45.TabIndex = 46
        Me.CheckBox45.UseVisualStyleBackColor = False
        '
        'CheckBox46
        '
        Me.CheckBox46.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox46.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox46.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox46.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox46.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox46.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox46.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox46.TabIndex = 47
        Me.CheckBox46.UseVisualStyleBackColor = False
        '
        'CheckBox47
        '
        Me.CheckBox47.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox47.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox47.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox47.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox47.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox47.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox47.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox47.TabIndex = 45
        Me.CheckBox47.UseVisualStyleBackColor = False
        '
        'CheckBox48
        '
        Me.CheckBox48.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox48.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox48.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox48.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox48.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox48.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox48.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox48.TabIndex = 44
        Me.CheckBox48.UseVisualStyleBackColor = False
        '
        'CheckBox49
        '
        Me.CheckBox49.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox49.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox49.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox49.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox49.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox49.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox49.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox49.TabIndex = 43
        Me.CheckBox49.UseVisualStyleBackColor = False
        '
        'CheckBox50
        '
        Me.CheckBox50.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox50.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox50.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox50.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox50.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox50.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox50.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox50.TabIndex = 42
        Me.CheckBox50.UseVisualStyleBackColor = False
        '
        'CheckBox51
        '
        Me.CheckBox51.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox51.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox51.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox51.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox51.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox51.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox51.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox51.TabIndex = 41
        Me.CheckBox51.UseVisualStyleBackColor = False
        '
        'CheckBox52
        '
        Me.CheckBox52.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox52.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox52.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox52.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox52.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox52.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox52.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox52.Name = "CheckBox52"
        Me.CheckBox52.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox52.TabIndex = 39
        Me.CheckBox52.UseVisualStyleBackColor = False
        '
        'CheckBox53
        '
        Me.CheckBox53.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox53.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox53.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox53.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox53.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox53.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox53.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox53.Name = "CheckBox53"
        Me.CheckBox53.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox53.TabIndex = 40
        Me.CheckBox53.UseVisualStyleBackColor = False
        '
        'CheckBox54
        '
        Me.CheckBox54.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox54.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox54.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox54.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox54.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox54.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox54.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox54.Name = "CheckBox54"
        Me.CheckBox54.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox54.TabIndex = 38
        Me.CheckBox54.UseVisualStyleBackColor = False
        '
        'CheckBox55
        '
        Me.CheckBox55.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox55.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox55.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox55.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox55.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox55.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox55.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox55.Name = "CheckBox55"
        Me.CheckBox55.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox55.TabIndex = 37
        Me.CheckBox55.UseVisualStyleBackColor = False
        '
        'CheckBox56
        '
        Me.CheckBox56.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox56.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox56.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox56.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox56.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox56.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox56.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox56.Name = "CheckBox56"
        Me.CheckBox56.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox56.TabIndex = 36
        Me.CheckBox56.UseVisualStyleBackColor = False
        '
        'CheckBox57
        '
        Me.CheckBox57.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox57.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox57.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox57.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox57.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox57.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox57.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox57.Name = "CheckBox57"
        Me.CheckBox57.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox57.TabIndex = 35
        Me.CheckBox57.UseVisualStyleBackColor = False
        '
        'CheckBox58
        '
        Me.CheckBox58.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox58.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox58.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox58.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox58.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox58.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox58.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox58.Name = "CheckBox58"
        Me.CheckBox58.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox58.TabIndex = 34
        Me.CheckBox58.UseVisualStyleBackColor = False
        '
        'CheckBox59
        '
        Me.CheckBox59.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox59.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox59.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox59.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox59.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox59.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox59.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox59.Name = "CheckBox59"
        Me.CheckBox59.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox59.TabIndex = 33
        Me.CheckBox59.UseVisualStyleBackColor = False
        '
        'CheckBox60
        '
        Me.CheckBox60.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox60.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox60.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox60.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox60.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox60.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox60.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox60.TabIndex = 32
        Me.CheckBox60.UseVisualStyleBackColor = False
        '
        'CheckBox61
        '
        Me.CheckBox61.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox61.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox61.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox61.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox61.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox61.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox61.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox61.Name = "CheckBox61"
        Me.CheckBox61.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox61.TabIndex = 31
        Me.CheckBox61.UseVisualStyleBackColor = False
        '
        'CheckBox62
        '
        Me.CheckBox62.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox62.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox62.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox62.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox62.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox62.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox62.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox62.TabIndex = 30
        Me.CheckBox62.UseVisualStyleBackColor = False
        '
        'CheckBox63
        '
        Me.CheckBox63.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox63.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox63.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox63.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox63.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox63.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox63.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox63.Name = "CheckBox63"
        Me.CheckBox63.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox63.TabIndex = 29
        Me.CheckBox63.UseVisualStyleBackColor = False
        '
        'CheckBox64
        '
        Me.CheckBox64.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox64.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox64.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox64.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox64.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox64.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox64.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox64.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox64.TabIndex = 28
        Me.CheckBox64.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.CheckBox65)
        Me.Panel3.Controls.Add(Me.CheckBox66)
        Me.Panel3.Controls.Add(Me.CheckBox67)
        Me.Panel3.Controls.Add(Me.CheckBox68)
        Me.Panel3.Controls.Add(Me.CheckBox69)
        Me.Panel3.Controls.Add(Me.CheckBox70)
        Me.Panel3.Controls.Add(Me.CheckBox71)
        Me.Panel3.Controls.Add(Me.CheckBox72)
        Me.Panel3.Controls.Add(Me.CheckBox73)
        Me.Panel3.Controls.Add(Me.CheckBox74)
        Me.Panel3.Controls.Add(Me.CheckBox75)
        Me.Panel3.Controls.Add(Me.CheckBox76)
        Me.Panel3.Controls.Add(Me.CheckBox77)
        Me.Panel3.Controls.Add(Me.CheckBox78)
        Me.Panel3.Controls.Add(Me.CheckBox79)
        Me.Panel3.Controls.Add(Me.CheckBox80)
        Me.Panel3.Controls.Add(Me.CheckBox81)
        Me.Panel3.Controls.Add(Me.CheckBox82)
        Me.Panel3.Controls.Add(Me.CheckBox83)
        Me.Panel3.Controls.Add(Me.CheckBox84)
        Me.Panel3.Controls.Add(Me.CheckBox85)
        Me.Panel3.Controls.Add(Me.CheckBox86)
        Me.Panel3.Controls.Add(Me.CheckBox87)
        Me.Panel3.Controls.Add(Me.CheckBox88)
        Me.Panel3.Controls.Add(Me.CheckBox89)
        Me.Panel3.Controls.Add(Me.CheckBox90)
        Me.Panel3.Controls.Add(Me.CheckBox91)
        Me.Panel3.Controls.Add(Me.CheckBox92)
        Me.Panel3.Controls.Add(Me.CheckBox93)
        Me.Panel3.Controls.Add(Me.CheckBox94)
        Me.Panel3.Controls.Add(Me.CheckBox95)
        Me.Panel3.Controls.Add(Me.CheckBox96)
        Me.Panel3.Location = New System.Drawing.Point(54, 159)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(674, 36)
        Me.Panel3.TabIndex = 61
        '
        'CheckBox65
        '
        Me.CheckBox65.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox65.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox65.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox65.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox65.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox65.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox65.Location = New System.Drawing.Point(644, 12)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox65.TabIndex = 59
        Me.CheckBox65.UseVisualStyleBackColor = False
        '
        'CheckBox66
        '
        Me.CheckBox66.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox66.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox66.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox66.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox66.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox66.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox66.Location = New System.Drawing.Point(626, 12)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox66.TabIndex = 57
        Me.CheckBox66.UseVisualStyleBackColor = False
        '
        'CheckBox67
        '
        Me.CheckBox67.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox67.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox67.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox67.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox67.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox67.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox67.Location = New System.Drawing.Point(608, 12)
        Me.CheckBox67.Name = "CheckBox67"
        Me.CheckBox67.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox67.TabIndex = 58
        Me.CheckBox67.UseVisualStyleBackColor = False
        '
        'CheckBox68
        '
        Me.CheckBox68.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox68.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox68.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox68.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox68.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox68.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox68.Location = New System.Drawing.Point(590, 12)
        Me.CheckBox68.Name = "CheckBox68"
        Me.CheckBox68.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox68.TabIndex = 56
        Me.CheckBox68.UseVisualStyleBackColor = False
        '
        'CheckBox69
        '
        Me.CheckBox69.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox69.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox69.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox69.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox69.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox69.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox69.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox69.Location = New System.Drawing.Point(562, 12)
        Me.CheckBox69.Name = "CheckBox69"
        Me.CheckBox69.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox69.TabIndex = 55
        Me.CheckBox69.UseVisualStyleBackColor = False
        '
        'CheckBox70
        '
        Me.CheckBox70.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox70.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox70.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox70.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox70.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox70.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox70.Location = New System.Drawing.Point(544, 12)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox70.TabIndex = 54
        Me.CheckBox70.UseVisualStyleBackColor = False
        '
        'CheckBox71
        '
        Me.CheckBox71.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox71.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox71.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox71.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox71.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox71.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox71.Location = New System.Drawing.Point(526, 12)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox71.TabIndex = 53
        Me.CheckBox71.UseVisualStyleBackColor = False
        '
        'CheckBox72
        '
        Me.CheckBox72.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox72.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox72.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox72.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox72.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox72.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox72.Location = New System.Drawing.Point(508, 12)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox72.TabIndex = 52
        Me.CheckBox72.UseVisualStyleBackColor = False
        '
        'CheckBox73
        '
        Me.CheckBox73.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox73.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox73.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox73.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox73.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox73.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox73.Location = New System.Drawing.Point(476, 12)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox73.TabIndex = 50
        Me.CheckBox73.UseVisualStyleBackColor = False
        '
        'CheckBox74
        '
        Me.CheckBox74.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox74.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox74.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox74.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox74.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox74.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox74.Location = New System.Drawing.Point(458, 12)
        Me.CheckBox74.Name = "CheckBox74"
        Me.CheckBox74.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox74.TabIndex = 51
        Me.CheckBox74.UseVisualStyleBackColor = False
        '
        'CheckBox75
        '
        Me.CheckBox75.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox75.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox75.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox75.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox75.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox75.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox75.Location = New System.Drawing.Point(440, 12)
        Me.CheckBox75.Name = "CheckBox75"
        Me.CheckBox75.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox75.TabIndex = 49
        Me.CheckBox75.UseVisualStyleBackColor = False
        '
        'CheckBox76
        '
        Me.CheckBox76.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox76.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox76.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox76.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox76.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox76.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox76.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox76.Location = New System.Drawing.Point(422, 12)
        Me.CheckBox76.Name = "CheckBox76"
        Me.CheckBox76.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox76.TabIndex = 48
        Me.CheckBox76.UseVisualStyleBackColor = False
        '
        'CheckBox77
        '
        Me.CheckBox77.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox77.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox77.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox77.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox77.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox77.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox77.Location = New System.Drawing.Point(393, 12)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox77.TabIndex = 46
        Me.CheckBox77.UseVisualStyleBackColor = False
        '
        'CheckBox78
        '
        Me.CheckBox78.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox78.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox78.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox78.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox78.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox78.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox78.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox78.Location = New System.Drawing.Point(375, 12)
        Me.CheckBox78.Name = "CheckBox78"
        Me.CheckBox78.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox78.TabIndex = 47
        Me.CheckBox78.UseVisualStyleBackColor = False
        '
        'CheckBox79
        '
        Me.CheckBox79.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox79.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox79.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox79.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox79.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox79.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox79.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox79.Location = New System.Drawing.Point(357, 12)
        Me.CheckBox79.Name = "CheckBox79"
        Me.CheckBox79.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox79.TabIndex = 45
        Me.CheckBox79.UseVisualStyleBackColor = False
        '
        'CheckBox80
        '
        Me.CheckBox80.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox80.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox80.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox80.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox80.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox80.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox80.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox80.Location = New System.Drawing.Point(339, 12)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox80.TabIndex = 44
        Me.CheckBox80.UseVisualStyleBackColor = False
        '
        'CheckBox81
        '
        Me.CheckBox81.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox81.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox81.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox81.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox81.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox81.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox81.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox81.Location = New System.Drawing.Point(310, 12)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox81.TabIndex = 43
        Me.CheckBox81.UseVisualStyleBackColor = False
        '
        'CheckBox82
        '
        Me.CheckBox82.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox82.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox82.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox82.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox82.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox82.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox82.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox82.Location = New System.Drawing.Point(292, 12)
        Me.CheckBox82.Name = "CheckBox82"
        Me.CheckBox82.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox82.TabIndex = 42
        Me.CheckBox82.UseVisualStyleBackColor = False
        '
        'CheckBox83
        '
        Me.CheckBox83.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox83.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox83.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox83.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox83.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox83.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox83.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox83.Location = New System.Drawing.Point(274, 12)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox83.TabIndex = 41
        Me.CheckBox83.UseVisualStyleBackColor = False
        '
        'CheckBox84
        '
        Me.CheckBox84.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox84.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox84.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox84.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox84.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox84.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox84.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox84.Location = New System.Drawing.Point(256, 12)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox84.TabIndex = 39
        Me.CheckBox84.UseVisualStyleBackColor = False
        '
        'CheckBox85
        '
        Me.CheckBox85.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox85.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox85.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox85.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox85.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox85.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox85.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox85.Location = New System.Drawing.Point(229, 12)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox85.TabIndex = 40
        Me.CheckBox85.UseVisualStyleBackColor = False
        '
        'CheckBox86
        '
        Me.CheckBox86.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox86.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox86.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox86.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox86.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox86.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox86.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox86.Location = New System.Drawing.Point(211, 12)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox86.TabIndex = 38
        Me.CheckBox86.UseVisualStyleBackColor = False
        '
        'CheckBox87
        '
        Me.CheckBox87.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox87.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox87.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox87.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox87.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox87.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox87.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox87.Location = New System.Drawing.Point(193, 12)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox87.TabIndex = 37
        Me.CheckBox87.UseVisualStyleBackColor = False
        '
        'CheckBox88
        '
        Me.CheckBox88.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox88.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox88.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox88.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox88.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox88.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox88.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox88.Location = New System.Drawing.Point(175, 12)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox88.TabIndex = 36
        Me.CheckBox88.UseVisualStyleBackColor = False
        '
        'CheckBox89
        '
        Me.CheckBox89.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox89.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox89.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox89.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox89.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox89.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox89.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox89.Location = New System.Drawing.Point(151, 12)
        Me.CheckBox89.Name = "CheckBox89"
        Me.CheckBox89.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox89.TabIndex = 35
        Me.CheckBox89.UseVisualStyleBackColor = False
        '
        'CheckBox90
        '
        Me.CheckBox90.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox90.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox90.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox90.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox90.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox90.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox90.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox90.Location = New System.Drawing.Point(133, 12)
        Me.CheckBox90.Name = "CheckBox90"
        Me.CheckBox90.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox90.TabIndex = 34
        Me.CheckBox90.UseVisualStyleBackColor = False
        '
        'CheckBox91
        '
        Me.CheckBox91.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox91.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox91.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox91.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox91.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox91.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox91.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox91.Location = New System.Drawing.Point(115, 12)
        Me.CheckBox91.Name = "CheckBox91"
        Me.CheckBox91.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox91.TabIndex = 33
        Me.CheckBox91.UseVisualStyleBackColor = False
        '
        'CheckBox92
        '
        Me.CheckBox92.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox92.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox92.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox92.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox92.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox92.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox92.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox92.Location = New System.Drawing.Point(97, 12)
        Me.CheckBox92.Name = "CheckBox92"
        Me.CheckBox92.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox92.TabIndex = 32
        Me.CheckBox92.UseVisualStyleBackColor = False
        '
        'CheckBox93
        '
        Me.CheckBox93.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox93.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox93.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox93.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox93.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox93.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox93.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox93.Location = New System.Drawing.Point(72, 12)
        Me.CheckBox93.Name = "CheckBox93"
        Me.CheckBox93.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox93.TabIndex = 31
        Me.CheckBox93.UseVisualStyleBackColor = False
        '
        'CheckBox94
        '
        Me.CheckBox94.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox94.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox94.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox94.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox94.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox94.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox94.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox94.Location = New System.Drawing.Point(54, 12)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox94.TabIndex = 30
        Me.CheckBox94.UseVisualStyleBackColor = False
        '
        'CheckBox95
        '
        Me.CheckBox95.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox95.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox95.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox95.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox95.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox95.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox95.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox95.Location = New System.Drawing.Point(36, 12)
        Me.CheckBox95.Name = "CheckBox95"
        Me.CheckBox95.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox95.TabIndex = 29
        Me.CheckBox95.UseVisualStyleBackColor = False
        '
        'CheckBox96
        '
        Me.CheckBox96.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox96.BackColor = System.Drawing.Color.LightSkyBlue
        Me.CheckBox96.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox96.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox96.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox96.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox96.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox96.Location = New System.Drawing.Point(18, 12)
        Me.CheckBox96.Name = "CheckBox96"
        Me.CheckBox96.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox96.TabIndex = 28
        Me.CheckBox96.UseVisualStyleBackColor = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.CheckBox97)
        Me.Panel4.Controls.Add(Me.CheckBox98)
        Me.Panel4.Controls.Add(Me.CheckBox99)
        Me.Panel4.Controls.Add(Me.CheckBox100)
        Me.Panel4.Controls.Add(Me.CheckBox101)
        Me.Panel4.Controls.Add(Me.CheckBox102)
        Me.Panel4.Controls.Add(Me.CheckBox103)
        Me.Panel4.Controls.Add(Me.CheckBox104)
        Me.Panel4.Controls.Add(Me.CheckBox105)
        Me.Panel4.Controls.Add(Me.CheckBox106)
        Me.Panel4.Controls.Add(Me.CheckBox107)
        Me.Panel4.Controls.Add(Me.CheckBox108)
        Me.Panel4.Controls.Add(Me.CheckBox109)
        Me.Panel4.Controls.Add(Me.CheckBox110)
        Me.Panel4.Controls.Add(Me.CheckBox111)
        Me.Panel4.Controls.Add(Me.CheckBox112)
        Me.Panel4.Controls.Add(Me.CheckBox113)
        Me.Panel4.Controls.Add(Me.CheckBox114)
        Me.Panel4.Controls.Add(Me.CheckBox115)
        Me.Panel4.Controls.Add(Me.CheckBox116)
        Me.Panel4.Controls.Add(Me.CheckBox117)
        Me.Panel4.Controls.Add(Me.CheckBox118)
        Me.Panel4.Controls.Add(Me.CheckBox119)
        Me.Panel4.Controls.Add(Me.CheckBox120)
        Me.Panel4.Controls.Add(Me.CheckBox121)
        Me.Panel4.Controls.Add(Me.CheckBox122)
        Me.Panel4.Controls.Add(Me.CheckBox123)
        Me.Panel4.Controls.Add(Me.CheckBox124)
        Me.Panel4.Controls.Add(Me.CheckBox125)
        Me.Panel4.Controls.Add(Me.CheckBox126)
        Me.Panel4.Controls.Add(Me.CheckBox127)
        Me.Panel4.Controls.Add(Me.CheckBox128)
        Me.Panel4.Location = New System.Drawing.Point(54, 211)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(674, 36)
        Me.Panel4.TabIndex = 60
        '
        'CheckBox97
        '
        Me.CheckBox97.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox97.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox97.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox97.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox97.FlatAppearance.BorderColor = System.Drawing.Color.Blue
        Me.CheckBox97.FlatAppearance.CheckedBackColor = System.Drawing.Color.Red
        Me.CheckBox97.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.CheckBox97.Location = New System.Drawing.Point(644, 12)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(12, 12)
        Me.CheckBox97.TabIndex = 59
        Me.CheckBox97.UseVisualStyleBackColor = False
        '
        'CheckBox98
        '
        Me.CheckBox98.Appearance = System.Windows.Forms.Appearance.Button
        Me.CheckBox98.BackColor = System.Drawing.Color.PowderBlue
        Me.CheckBox98.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.CheckBox98.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CheckBox98.FlatAppearance.BorderColor = System.Drawing.Color.Blue
    End Sub
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class xmem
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
        Me.btnSaveCurrentSettings = New System.Windows.Forms.Button()
        Me.btnSaveFactoryDefaults = New System.Windows.Forms.Button()
        Me.btnLoadSettings = New System.Windows.Forms.Button()
        Me.btnLoadFactoryDefaults = New System.Windows.Forms.Button()
        Me.lbMemory = New System.Windows.Forms.ListBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'btnSaveCurrentSettings
        '
        Me.btnSaveCurrentSettings.Location = New System.Drawing.Point(145, 25)
        Me.btnSaveCurrentSettings.Name = "btnSaveCurrentSettings"
        Me.btnSaveCurrentSettings.Size = New System.Drawing.Size(140, 26)
        Me.btnSaveCurrentSettings.TabIndex = 7
        Me.btnSaveCurrentSettings.Text = "Save current settings"
        Me.btnSaveCurrentSettings.UseVisualStyleBackColor = True
        '
        'btnSaveFactoryDefaults
        '
        Me.btnSaveFactoryDefaults.Location = New System.Drawing.Point(145, 57)
        Me.btnSaveFactoryDefaults.Name = "btnSaveFactoryDefaults"
        Me.btnSaveFactoryDefaults.Size = New System.Drawing.Size(140, 26)
        Me.btnSaveFactoryDefaults.TabIndex = 8
        Me.btnSaveFactoryDefaults.Text = "Save factory defaults"
        Me.btnSaveFactoryDefaults.UseVisualStyleBackColor = True
        '
        'btnLoadSettings
        '
        Me.btnLoadSettings.Location = New System.Drawing.Point(145, 89)
        Me.btnLoadSettings.Name = "btnLoadSettings"
        Me.btnLoadSettings.Size = New System.Drawing.Size(140, 26)
        Me.btnLoadSettings.TabIndex = 9
        Me.btnLoadSettings.Text = "Load settings"
        Me.btnLoadSettings.UseVisualStyleBackColor = True
        '
        'btnLoadFactoryDefaults
        '
        Me.btnLoadFactoryDefaults.Location = New System.Drawing.Point(145, 121)
        Me.btnLoadFactoryDefaults.Name = "btnLoadFactoryDefaults"
        Me.btnLoadFactoryDefaults.Size = New System.Drawing.Size(140, 26)
        Me.btnLoadFactoryDefaults.TabIndex = 10
        Me.btnLoadFactoryDefaults.Text = "Load factory defaults"
        Me.btnLoadFactoryDefaults.UseVisualStyleBackColor = True
        '
        'lbMemory
        '
        Me.lbMemory.FormattingEnabled = True
        Me.lbMemory.Items.AddRange(New Object() {"0 (Startup default)", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.lbMemory.Location = New System.Drawing.Point(12, 25)
        Me.lbMemory.Name = "lbMemory"
        Me.lbMemory.Size = New System.Drawing.Size(121, 134)
        Me.lbMemory.TabIndex = 11
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Memory selection:"
        '
        'xmem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(297, 170)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lbMemory)
        Me.Controls.Add(Me.btnLoadFactoryDefaults)
        Me.Controls.Add(Me.btnLoadSettings)
        Me.Controls.Add(Me.btnSaveFactoryDefaults)
        Me.Controls.Add(Me.btnSaveCurrentSettings)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "xmem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Device Settings Memory"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnSaveCurrentSettings As System.Windows.Forms.Button
    Friend WithEvents btnSaveFactoryDefaults As System.Windows.Forms.Button
    Friend WithEvents btnLoadSettings As System.Windows.Forms.Button
    Friend WithEvents btnLoadFactoryDefaults As System.Windows.Forms.Button
    Friend WithEvents lbMemory As System.Windows.Forms.ListBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class

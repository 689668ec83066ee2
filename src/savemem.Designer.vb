<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class savemem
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
        Me.cmbmemory = New System.Windows.Forms.ComboBox()
        Me.lblmemory = New System.Windows.Forms.Label()
        Me.btnmemorysave = New System.Windows.Forms.Button()
        Me.btnmemorycancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmbmemory
        '
        Me.cmbmemory.FormattingEnabled = True
        Me.cmbmemory.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbmemory.Location = New System.Drawing.Point(72, 12)
        Me.cmbmemory.Name = "cmbmemory"
        Me.cmbmemory.Size = New System.Drawing.Size(107, 21)
        Me.cmbmemory.TabIndex = 0
        Me.cmbmemory.Text = "1"
        '
        'lblmemory
        '
        Me.lblmemory.AutoSize = True
        Me.lblmemory.Location = New System.Drawing.Point(12, 15)
        Me.lblmemory.Name = "lblmemory"
        Me.lblmemory.Size = New System.Drawing.Size(54, 13)
        Me.lblmemory.TabIndex = 1
        Me.lblmemory.Text = "Memory #"
        '
        'btnmemorysave
        '
        Me.btnmemorysave.Location = New System.Drawing.Point(15, 39)
        Me.btnmemorysave.Name = "btnmemorysave"
        Me.btnmemorysave.Size = New System.Drawing.Size(79, 27)
        Me.btnmemorysave.TabIndex = 2
        Me.btnmemorysave.Text = "&Save"
        Me.btnmemorysave.UseVisualStyleBackColor = True
        '
        'btnmemorycancel
        '
        Me.btnmemorycancel.Location = New System.Drawing.Point(100, 39)
        Me.btnmemorycancel.Name = "btnmemorycancel"
        Me.btnmemorycancel.Size = New System.Drawing.Size(79, 27)
        Me.btnmemorycancel.TabIndex = 3
        Me.btnmemorycancel.Text = "&Cancel"
        Me.btnmemorycancel.UseVisualStyleBackColor = True
        '
        'savemem
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(194, 80)
        Me.Controls.Add(Me.btnmemorycancel)
        Me.Controls.Add(Me.btnmemorysave)
        Me.Controls.Add(Me.lblmemory)
        Me.Controls.Add(Me.cmbmemory)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "savemem"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Save to Memory"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbmemory As System.Windows.Forms.ComboBox
    Friend WithEvents lblmemory As System.Windows.Forms.Label
    Friend WithEvents btnmemorysave As System.Windows.Forms.Button
    Friend WithEvents btnmemorycancel As System.Windows.Forms.Button
End Class

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class APSINListEditor
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(APSINListEditor))
        Me.dgvListEdit = New System.Windows.Forms.DataGridView()
        Me.Freq = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Pow = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Dwel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Del = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnListSave = New System.Windows.Forms.Button()
        Me.btnListOpen = New System.Windows.Forms.Button()
        Me.btnListDel = New System.Windows.Forms.Button()
        Me.BtnListDelAll = New System.Windows.Forms.Button()
        Me.lbMemList = New System.Windows.Forms.ListBox()
        Me.tbListRAM = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtFileName = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.btnListRecv = New System.Windows.Forms.Button()
        Me.btnListSend = New System.Windows.Forms.Button()
        Me.btnListLoad = New System.Windows.Forms.Button()
        Me.btnListStor = New System.Windows.Forms.Button()
        Me.btnListLoadFile = New System.Windows.Forms.Button()
        Me.btnListStorFile = New System.Windows.Forms.Button()
        Me.btnOkClose = New System.Windows.Forms.Button()
        Me.gbSeperator = New System.Windows.Forms.GroupBox()
        Me.rbSemicolon = New System.Windows.Forms.RadioButton()
        Me.rbColon = New System.Windows.Forms.RadioButton()
        Me.rbComma = New System.Windows.Forms.RadioButton()
        CType(Me.dgvListEdit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.gbSeperator.SuspendLayout()
        Me.SuspendLayout()
        '
        'dgvListEdit
        '
        Me.dgvListEdit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.NullValue = """0"""
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvListEdit.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvListEdit.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvListEdit.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Freq, Me.Pow, Me.Dwel, Me.Del})
        Me.dgvListEdit.Location = New System.Drawing.Point(6, 19)
        Me.dgvListEdit.Name = "dgvListEdit"
        Me.dgvListEdit.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        Me.dgvListEdit.RowHeadersWidth = 60
        Me.dgvListEdit.RowTemplate.Height = 18
        Me.dgvListEdit.Size = New System.Drawing.Size(464, 475)
        Me.dgvListEdit.TabIndex = 4
        '
        'Freq
        '
        Me.Freq.HeaderText = "Frequency [Hz]"
        Me.Freq.Name = "Freq"
        Me.Freq.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Pow
        '
        Me.Pow.HeaderText = "Power [dBm]"
        Me.Pow.Name = "Pow"
        Me.Pow.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Dwel
        '
        Me.Dwel.HeaderText = "Dwell (On) Time [s]"
        Me.Dwel.Name = "Dwel"
        Me.Dwel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'Del
        '
        Me.Del.HeaderText = "Delay (Off) Time [s]"
        Me.Del.Name = "Del"
        Me.Del.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'btnListSave
        '
        Me.btnListSave.Location = New System.Drawing.Point(121, 500)
        Me.btnListSave.Name = "btnListSave"
        Me.btnListSave.Size = New System.Drawing.Size(109, 23)
        Me.btnListSave.TabIndex = 5
        Me.btnListSave.Text = "Save list file (*.csv)"
        Me.btnListSave.UseVisualStyleBackColor = True
        '
        'btnListOpen
        '
        Me.btnListOpen.Location = New System.Drawing.Point(6, 500)
        Me.btnListOpen.Name = "btnListOpen"
        Me.btnListOpen.Size = New System.Drawing.Size(109, 23)
        Me.btnListOpen.TabIndex = 6
        Me.btnListOpen.Text = "Open list file (*.csv)"
        Me.btnListOpen.UseVisualStyleBackColor = True
        '
        'btnListDel
        '
        Me.btnListDel.Location = New System.Drawing.Point(136, 367)
        Me.btnListDel.Name = "btnListDel"
        Me.btnListDel.Size = New System.Drawing.Size(109, 23)
        Me.btnListDel.TabIndex = 10
        Me.btnListDel.Text = "Delete selected"
        Me.btnListDel.UseVisualStyleBackColor = True
        '
        'BtnListDelAll
        '
        Me.BtnListDelAll.Location = New System.Drawing.Point(6, 367)
        Me.BtnListDelAll.Name = "BtnListDelAll"
        Me.BtnListDelAll.Size = New System.Drawing.Size(109, 23)
        Me.BtnListDelAll.TabIndex = 11
        Me.BtnListDelAll.Text = "Delete all"
        Me.BtnListDelAll.UseVisualStyleBackColor = True
        '
        'lbMemList
        '
        Me.lbMemList.FormattingEnabled = True
        Me.lbMemList.Items.AddRange(New Object() {"empty"})
        Me.lbMemList.Location = New System.Drawing.Point(6, 45)
        Me.lbMemList.Name = "lbMemList"
        Me.lbMemList.Size = New System.Drawing.Size(239, 316)
        Me.lbMemList.TabIndex = 12
        '
        'tbListRAM
        '
        Me.tbListRAM.BackColor = System.Drawing.Color.White
        Me.tbListRAM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.tbListRAM.Location = New System.Drawing.Point(6, 19)
        Me.tbListRAM.Name = "tbListRAM"
        Me.tbListRAM.ReadOnly = True
        Me.tbListRAM.Size = New System.Drawing.Size(239, 20)
        Me.tbListRAM.TabIndex = 13
        Me.tbListRAM.Text = "empty"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.tbListRAM)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(251, 58)
        Me.GroupBox1.TabIndex = 14
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Device List RAM"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.txtFileName)
        Me.GroupBox2.Controls.Add(Me.lbMemList)
        Me.GroupBox2.Controls.Add(Me.btnListDel)
        Me.GroupBox2.Controls.Add(Me.BtnListDelAll)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(12, 105)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(251, 396)
        Me.GroupBox2.TabIndex = 15
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Device List Memory"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "File Name"
        '
        'txtFileName
        '
        Me.txtFileName.Location = New System.Drawing.Point(66, 19)
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.Size = New System.Drawing.Size(179, 20)
        Me.txtFileName.TabIndex = 13
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.gbSeperator)
        Me.GroupBox3.Controls.Add(Me.dgvListEdit)
        Me.GroupBox3.Controls.Add(Me.btnListSave)
        Me.GroupBox3.Controls.Add(Me.btnListOpen)
        Me.GroupBox3.Location = New System.Drawing.Point(332, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(479, 529)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "List Editor"
        '
        'btnListRecv
        '
        Me.btnListRecv.Image = My.Resources.Resources.arrowright
        Me.btnListRecv.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListRecv.Location = New System.Drawing.Point(269, 47)
        Me.btnListRecv.Name = "btnListRecv"
        Me.btnListRecv.Size = New System.Drawing.Size(57, 23)
        Me.btnListRecv.TabIndex = 18
        Me.btnListRecv.Text = "Get"
        Me.btnListRecv.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnListRecv.UseVisualStyleBackColor = True
        '
        'btnListSend
        '
        Me.btnListSend.Image = My.Resources.Resources.arrowleft
        Me.btnListSend.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListSend.Location = New System.Drawing.Point(269, 18)
        Me.btnListSend.Name = "btnListSend"
        Me.btnListSend.Size = New System.Drawing.Size(57, 23)
        Me.btnListSend.TabIndex = 17
        Me.btnListSend.Text = "Send"
        Me.btnListSend.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnListSend.UseVisualStyleBackColor = True
        '
        'btnListLoad
        '
        Me.btnListLoad.Image = My.Resources.Resources.arrowup
        Me.btnListLoad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListLoad.Location = New System.Drawing.Point(75, 76)
        Me.btnListLoad.Name = "btnListLoad"
        Me.btnListLoad.Size = New System.Drawing.Size(57, 23)
        Me.btnListLoad.TabIndex = 9
        Me.btnListLoad.Text = "Load"
        Me.btnListLoad.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnListLoad.UseVisualStyleBackColor = True
        '
        'btnListStor
        '
        Me.btnListStor.Image = My.Resources.Resources.arrowdown1
        Me.btnListStor.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListStor.Location = New System.Drawing.Point(12, 76)
        Me.btnListStor.Name = "btnListStor"
        Me.btnListStor.Size = New System.Drawing.Size(57, 23)
        Me.btnListStor.TabIndex = 8
        Me.btnListStor.Text = "Store"
        Me.btnListStor.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnListStor.UseVisualStyleBackColor = True
        '
        'btnListLoadFile
        '
        Me.btnListLoadFile.Image = My.Resources.Resources.arrowright
        Me.btnListLoadFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListLoadFile.Location = New System.Drawing.Point(269, 153)
        Me.btnListLoadFile.Name = "btnListLoadFile"
        Me.btnListLoadFile.Size = New System.Drawing.Size(57, 23)
        Me.btnListLoadFile.TabIndex = 20
        Me.btnListLoadFile.Text = "Get"
        Me.btnListLoadFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnListLoadFile.UseVisualStyleBackColor = True
        '
        'btnListStorFile
        '
        Me.btnListStorFile.Image = My.Resources.Resources.arrowleft
        Me.btnListStorFile.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnListStorFile.Location = New System.Drawing.Point(269, 124)
        Me.btnListStorFile.Name = "btnListStorFile"
        Me.btnListStorFile.Size = New System.Drawing.Size(57, 23)
        Me.btnListStorFile.TabIndex = 19
        Me.btnListStorFile.Text = "Send"
        Me.btnListStorFile.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnListStorFile.UseVisualStyleBackColor = True
        '
        'btnOkClose
        '
        Me.btnOkClose.Location = New System.Drawing.Point(18, 518)
        Me.btnOkClose.Name = "btnOkClose"
        Me.btnOkClose.Size = New System.Drawing.Size(109, 23)
        Me.btnOkClose.TabIndex = 21
        Me.btnOkClose.Text = "OK (close)"
        Me.btnOkClose.UseVisualStyleBackColor = True
        '
        'gbSeperator
        '
        Me.gbSeperator.Controls.Add(Me.rbComma)
        Me.gbSeperator.Controls.Add(Me.rbColon)
        Me.gbSeperator.Controls.Add(Me.rbSemicolon)
        Me.gbSeperator.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbSeperator.Location = New System.Drawing.Point(246, 500)
        Me.gbSeperator.Name = "gbSeperator"
        Me.gbSeperator.Size = New System.Drawing.Size(224, 23)
        Me.gbSeperator.TabIndex = 7
        Me.gbSeperator.TabStop = False
        Me.gbSeperator.Text = "List Seperator"
        '
        'rbSemicolon
        '
        Me.rbSemicolon.AutoSize = True
        Me.rbSemicolon.Checked = True
        Me.rbSemicolon.Location = New System.Drawing.Point(67, 6)
        Me.rbSemicolon.Name = "rbSemicolon"
        Me.rbSemicolon.Size = New System.Drawing.Size(36, 16)
        Me.rbSemicolon.TabIndex = 0
        Me.rbSemicolon.Text = """ ; """
        Me.rbSemicolon.UseVisualStyleBackColor = True
        '
        'rbColon
        '
        Me.rbColon.AutoSize = True
        Me.rbColon.Location = New System.Drawing.Point(119, 6)
        Me.rbColon.Name = "rbColon"
        Me.rbColon.Size = New System.Drawing.Size(36, 16)
        Me.rbColon.TabIndex = 1
        Me.rbColon.Text = """ : """
        Me.rbColon.UseVisualStyleBackColor = True
        '
        'rbComma
        '
        Me.rbComma.AutoSize = True
        Me.rbComma.Location = New System.Drawing.Point(172, 6)
        Me.rbComma.Name = "rbComma"
        Me.rbComma.Size = New System.Drawing.Size(36, 16)
        Me.rbComma.TabIndex = 2
        Me.rbComma.Text = """ , """
        Me.rbComma.UseVisualStyleBackColor = True
        '
        'APSINListEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 553)
        Me.Controls.Add(Me.btnOkClose)
        Me.Controls.Add(Me.btnListLoadFile)
        Me.Controls.Add(Me.btnListStorFile)
        Me.Controls.Add(Me.btnListRecv)
        Me.Controls.Add(Me.btnListSend)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnListLoad)
        Me.Controls.Add(Me.btnListStor)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "APSINListEditor"
        Me.Text = "List Editor"
        CType(Me.dgvListEdit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.gbSeperator.ResumeLayout(False)
        Me.gbSeperator.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvListEdit As System.Windows.Forms.DataGridView
    Friend WithEvents btnListSave As System.Windows.Forms.Button
    Friend WithEvents btnListOpen As System.Windows.Forms.Button
    Friend WithEvents btnListStor As System.Windows.Forms.Button
    Friend WithEvents btnListLoad As System.Windows.Forms.Button
    Friend WithEvents btnListDel As System.Windows.Forms.Button
    Friend WithEvents BtnListDelAll As System.Windows.Forms.Button
    Friend WithEvents lbMemList As System.Windows.Forms.ListBox
    Friend WithEvents tbListRAM As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents btnListSend As System.Windows.Forms.Button
    Friend WithEvents btnListRecv As System.Windows.Forms.Button
    Friend WithEvents Freq As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Pow As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Dwel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Del As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnListLoadFile As System.Windows.Forms.Button
    Friend WithEvents btnListStorFile As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents btnOkClose As System.Windows.Forms.Button
    Friend WithEvents gbSeperator As System.Windows.Forms.GroupBox
    Friend WithEvents rbComma As System.Windows.Forms.RadioButton
    Friend WithEvents rbColon As System.Windows.Forms.RadioButton
    Friend WithEvents rbSemicolon As System.Windows.Forms.RadioButton
End Class

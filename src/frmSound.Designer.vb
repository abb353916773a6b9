<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSound
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSound))
        Me.btnFindWavFile2 = New System.Windows.Forms.Button()
        Me.chkSound2b = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblWaveSound2 = New System.Windows.Forms.Label()
        Me.lblWaveSound1 = New System.Windows.Forms.Label()
        Me.lblWaveSound3 = New System.Windows.Forms.Label()
        Me.chkSound2a = New System.Windows.Forms.CheckBox()
        Me.chkSound1b = New System.Windows.Forms.CheckBox()
        Me.chkSound1a = New System.Windows.Forms.CheckBox()
        Me.btnPlayCustomWav = New System.Windows.Forms.Button()
        Me.lblWaveFile = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.btnFindWavFile = New System.Windows.Forms.Button()
        Me.btnPlay = New System.Windows.Forms.Button()
        Me.lstSounds = New System.Windows.Forms.ListBox()
        Me.chkSound1c = New System.Windows.Forms.CheckBox()
        Me.chkSound2c = New System.Windows.Forms.CheckBox()
        Me.lblWaveFile2 = New System.Windows.Forms.Label()
        Me.FileToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnPlayCustomWav2 = New System.Windows.Forms.Button()
        Me.Sound2ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sound1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.PlayToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Sound3ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnFindWavFile3 = New System.Windows.Forms.Button()
        Me.chkSound1d = New System.Windows.Forms.CheckBox()
        Me.chkSound2d = New System.Windows.Forms.CheckBox()
        Me.lblWaveFile3 = New System.Windows.Forms.Label()
        Me.btnPlayCustomWav3 = New System.Windows.Forms.Button()
        Me.chkSound3b = New System.Windows.Forms.CheckBox()
        Me.chkSound3c = New System.Windows.Forms.CheckBox()
        Me.chkSound3d = New System.Windows.Forms.CheckBox()
        Me.chkSound3a = New System.Windows.Forms.CheckBox()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnFindWavFile2
        '
        Me.btnFindWavFile2.Location = New System.Drawing.Point(45, 371)
        Me.btnFindWavFile2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFindWavFile2.Name = "btnFindWavFile2"
        Me.btnFindWavFile2.Size = New System.Drawing.Size(121, 32)
        Me.btnFindWavFile2.TabIndex = 43
        Me.btnFindWavFile2.Text = "Find WAV file"
        Me.btnFindWavFile2.UseVisualStyleBackColor = True
        '
        'chkSound2b
        '
        Me.chkSound2b.AutoSize = True
        Me.chkSound2b.Location = New System.Drawing.Point(359, 312)
        Me.chkSound2b.Name = "chkSound2b"
        Me.chkSound2b.Size = New System.Drawing.Size(83, 17)
        Me.chkSound2b.TabIndex = 42
        Me.chkSound2b.Text = "Set sound 2"
        Me.chkSound2b.UseVisualStyleBackColor = True
        Me.chkSound2b.Visible = False
        '
        'lblWaveSound2
        '
        Me.lblWaveSound2.AutoSize = True
        Me.lblWaveSound2.Location = New System.Drawing.Point(85, 680)
        Me.lblWaveSound2.Name = "lblWaveSound2"
        Me.lblWaveSound2.Size = New System.Drawing.Size(85, 13)
        Me.lblWaveSound2.TabIndex = 49
        Me.lblWaveSound2.Text = "Sound 2 (Open):"
        Me.ToolTip1.SetToolTip(Me.lblWaveSound2, "Good network connection")
        '
        'lblWaveSound1
        '
        Me.lblWaveSound1.AutoSize = True
        Me.lblWaveSound1.Location = New System.Drawing.Point(85, 664)
        Me.lblWaveSound1.Name = "lblWaveSound1"
        Me.lblWaveSound1.Size = New System.Drawing.Size(81, 13)
        Me.lblWaveSound1.TabIndex = 48
        Me.lblWaveSound1.Text = "Sound 1 (New):"
        Me.ToolTip1.SetToolTip(Me.lblWaveSound1, "No network connection")
        '
        'lblWaveSound3
        '
        Me.lblWaveSound3.AutoSize = True
        Me.lblWaveSound3.Location = New System.Drawing.Point(85, 696)
        Me.lblWaveSound3.Name = "lblWaveSound3"
        Me.lblWaveSound3.Size = New System.Drawing.Size(89, 13)
        Me.lblWaveSound3.TabIndex = 56
        Me.lblWaveSound3.Text = "Sound 3 (Found):"
        Me.ToolTip1.SetToolTip(Me.lblWaveSound3, "Good network connection")
        '
        'chkSound2a
        '
        Me.chkSound2a.AutoSize = True
        Me.chkSound2a.Location = New System.Drawing.Point(488, 122)
        Me.chkSound2a.Name = "chkSound2a"
        Me.chkSound2a.Size = New System.Drawing.Size(83, 17)
        Me.chkSound2a.TabIndex = 40
        Me.chkSound2a.Text = "Set sound 2"
        Me.chkSound2a.UseVisualStyleBackColor = True
        '
        'chkSound1b
        '
        Me.chkSound1b.AutoSize = True
        Me.chkSound1b.Location = New System.Drawing.Point(247, 312)
        Me.chkSound1b.Name = "chkSound1b"
        Me.chkSound1b.Size = New System.Drawing.Size(83, 17)
        Me.chkSound1b.TabIndex = 41
        Me.chkSound1b.Text = "Set sound 1"
        Me.chkSound1b.UseVisualStyleBackColor = True
        Me.chkSound1b.Visible = False
        '
        'chkSound1a
        '
        Me.chkSound1a.AutoSize = True
        Me.chkSound1a.Location = New System.Drawing.Point(488, 90)
        Me.chkSound1a.Name = "chkSound1a"
        Me.chkSound1a.Size = New System.Drawing.Size(83, 17)
        Me.chkSound1a.TabIndex = 39
        Me.chkSound1a.Text = "Set sound 1"
        Me.chkSound1a.UseVisualStyleBackColor = True
        '
        'btnPlayCustomWav
        '
        Me.btnPlayCustomWav.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayCustomWav.Location = New System.Drawing.Point(45, 303)
        Me.btnPlayCustomWav.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlayCustomWav.Name = "btnPlayCustomWav"
        Me.btnPlayCustomWav.Size = New System.Drawing.Size(121, 33)
        Me.btnPlayCustomWav.TabIndex = 38
        Me.btnPlayCustomWav.Text = "Play"
        Me.btnPlayCustomWav.UseVisualStyleBackColor = True
        Me.btnPlayCustomWav.Visible = False
        '
        'lblWaveFile
        '
        Me.lblWaveFile.AutoSize = True
        Me.lblWaveFile.Location = New System.Drawing.Point(53, 274)
        Me.lblWaveFile.Name = "lblWaveFile"
        Me.lblWaveFile.Size = New System.Drawing.Size(0, 13)
        Me.lblWaveFile.TabIndex = 37
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'btnFindWavFile
        '
        Me.btnFindWavFile.Location = New System.Drawing.Point(45, 227)
        Me.btnFindWavFile.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFindWavFile.Name = "btnFindWavFile"
        Me.btnFindWavFile.Size = New System.Drawing.Size(121, 32)
        Me.btnFindWavFile.TabIndex = 36
        Me.btnFindWavFile.Text = "Find WAV file"
        Me.btnFindWavFile.UseVisualStyleBackColor = True
        '
        'btnPlay
        '
        Me.btnPlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlay.Location = New System.Drawing.Point(301, 113)
        Me.btnPlay.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlay.Name = "btnPlay"
        Me.btnPlay.Size = New System.Drawing.Size(121, 33)
        Me.btnPlay.TabIndex = 35
        Me.btnPlay.Text = "Play"
        Me.btnPlay.UseVisualStyleBackColor = True
        '
        'lstSounds
        '
        Me.lstSounds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSounds.FormattingEnabled = True
        Me.lstSounds.ItemHeight = 16
        Me.lstSounds.Location = New System.Drawing.Point(45, 69)
        Me.lstSounds.Margin = New System.Windows.Forms.Padding(4)
        Me.lstSounds.Name = "lstSounds"
        Me.lstSounds.Size = New System.Drawing.Size(175, 116)
        Me.lstSounds.TabIndex = 34
        '
        'chkSound1c
        '
        Me.chkSound1c.AutoSize = True
        Me.chkSound1c.Location = New System.Drawing.Point(247, 461)
        Me.chkSound1c.Name = "chkSound1c"
        Me.chkSound1c.Size = New System.Drawing.Size(83, 17)
        Me.chkSound1c.TabIndex = 46
        Me.chkSound1c.Text = "Set sound 1"
        Me.chkSound1c.UseVisualStyleBackColor = True
        Me.chkSound1c.Visible = False
        '
        'chkSound2c
        '
        Me.chkSound2c.AutoSize = True
        Me.chkSound2c.Location = New System.Drawing.Point(359, 461)
        Me.chkSound2c.Name = "chkSound2c"
        Me.chkSound2c.Size = New System.Drawing.Size(83, 17)
        Me.chkSound2c.TabIndex = 47
        Me.chkSound2c.Text = "Set sound 2"
        Me.chkSound2c.UseVisualStyleBackColor = True
        Me.chkSound2c.Visible = False
        '
        'lblWaveFile2
        '
        Me.lblWaveFile2.AutoSize = True
        Me.lblWaveFile2.Location = New System.Drawing.Point(53, 421)
        Me.lblWaveFile2.Name = "lblWaveFile2"
        Me.lblWaveFile2.Size = New System.Drawing.Size(0, 13)
        Me.lblWaveFile2.TabIndex = 44
        '
        'FileToolStripMenuItem
        '
        Me.FileToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExitToolStripMenuItem})
        Me.FileToolStripMenuItem.Name = "FileToolStripMenuItem"
        Me.FileToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.FileToolStripMenuItem.Text = "&File"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(92, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'btnPlayCustomWav2
        '
        Me.btnPlayCustomWav2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayCustomWav2.Location = New System.Drawing.Point(47, 452)
        Me.btnPlayCustomWav2.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlayCustomWav2.Name = "btnPlayCustomWav2"
        Me.btnPlayCustomWav2.Size = New System.Drawing.Size(121, 33)
        Me.btnPlayCustomWav2.TabIndex = 45
        Me.btnPlayCustomWav2.Text = "Play"
        Me.btnPlayCustomWav2.UseVisualStyleBackColor = True
        Me.btnPlayCustomWav2.Visible = False
        '
        'Sound2ToolStripMenuItem
        '
        Me.Sound2ToolStripMenuItem.Name = "Sound2ToolStripMenuItem"
        Me.Sound2ToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.Sound2ToolStripMenuItem.Text = "Sound 2"
        '
        'Sound1ToolStripMenuItem
        '
        Me.Sound1ToolStripMenuItem.Name = "Sound1ToolStripMenuItem"
        Me.Sound1ToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.Sound1ToolStripMenuItem.Text = "Sound 1"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileToolStripMenuItem, Me.PlayToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(696, 24)
        Me.MenuStrip1.TabIndex = 50
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'PlayToolStripMenuItem
        '
        Me.PlayToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Sound1ToolStripMenuItem, Me.Sound2ToolStripMenuItem, Me.Sound3ToolStripMenuItem})
        Me.PlayToolStripMenuItem.Name = "PlayToolStripMenuItem"
        Me.PlayToolStripMenuItem.Size = New System.Drawing.Size(41, 20)
        Me.PlayToolStripMenuItem.Text = "&Play"
        '
        'Sound3ToolStripMenuItem
        '
        Me.Sound3ToolStripMenuItem.Name = "Sound3ToolStripMenuItem"
        Me.Sound3ToolStripMenuItem.Size = New System.Drawing.Size(117, 22)
        Me.Sound3ToolStripMenuItem.Text = "Sound 3"
        '
        'btnFindWavFile3
        '
        Me.btnFindWavFile3.Location = New System.Drawing.Point(47, 520)
        Me.btnFindWavFile3.Margin = New System.Windows.Forms.Padding(4)
        Me.btnFindWavFile3.Name = "btnFindWavFile3"
        Me.btnFindWavFile3.Size = New System.Drawing.Size(121, 32)
        Me.btnFindWavFile3.TabIndex = 51
        Me.btnFindWavFile3.Text = "Find WAV file"
        Me.btnFindWavFile3.UseVisualStyleBackColor = True
        '
        'chkSound1d
        '
        Me.chkSound1d.AutoSize = True
        Me.chkSound1d.Location = New System.Drawing.Point(247, 605)
        Me.chkSound1d.Name = "chkSound1d"
        Me.chkSound1d.Size = New System.Drawing.Size(83, 17)
        Me.chkSound1d.TabIndex = 54
        Me.chkSound1d.Text = "Set sound 1"
        Me.chkSound1d.UseVisualStyleBackColor = True
        Me.chkSound1d.Visible = False
        '
        'chkSound2d
        '
        Me.chkSound2d.AutoSize = True
        Me.chkSound2d.Location = New System.Drawing.Point(359, 605)
        Me.chkSound2d.Name = "chkSound2d"
        Me.chkSound2d.Size = New System.Drawing.Size(83, 17)
        Me.chkSound2d.TabIndex = 55
        Me.chkSound2d.Text = "Set sound 2"
        Me.chkSound2d.UseVisualStyleBackColor = True
        Me.chkSound2d.Visible = False
        '
        'lblWaveFile3
        '
        Me.lblWaveFile3.AutoSize = True
        Me.lblWaveFile3.Location = New System.Drawing.Point(53, 567)
        Me.lblWaveFile3.Name = "lblWaveFile3"
        Me.lblWaveFile3.Size = New System.Drawing.Size(0, 13)
        Me.lblWaveFile3.TabIndex = 52
        '
        'btnPlayCustomWav3
        '
        Me.btnPlayCustomWav3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPlayCustomWav3.Location = New System.Drawing.Point(46, 596)
        Me.btnPlayCustomWav3.Margin = New System.Windows.Forms.Padding(4)
        Me.btnPlayCustomWav3.Name = "btnPlayCustomWav3"
        Me.btnPlayCustomWav3.Size = New System.Drawing.Size(121, 33)
        Me.btnPlayCustomWav3.TabIndex = 53
        Me.btnPlayCustomWav3.Text = "Play"
        Me.btnPlayCustomWav3.UseVisualStyleBackColor = True
        Me.btnPlayCustomWav3.Visible = False
        '
        'chkSound3b
        '
        Me.chkSound3b.AutoSize = True
        Me.chkSound3b.Location = New System.Drawing.Point(469, 312)
        Me.chkSound3b.Name = "chkSound3b"
        Me.chkSound3b.Size = New System.Drawing.Size(83, 17)
        Me.chkSound3b.TabIndex = 57
        Me.chkSound3b.Text = "Set sound 3"
        Me.chkSound3b.UseVisualStyleBackColor = True
        Me.chkSound3b.Visible = False
        '
        'chkSound3c
        '
        Me.chkSound3c.AutoSize = True
        Me.chkSound3c.Location = New System.Drawing.Point(469, 461)
        Me.chkSound3c.Name = "chkSound3c"
        Me.chkSound3c.Size = New System.Drawing.Size(83, 17)
        Me.chkSound3c.TabIndex = 58
        Me.chkSound3c.Text = "Set sound 3"
        Me.chkSound3c.UseVisualStyleBackColor = True
        Me.chkSound3c.Visible = False
        '
        'chkSound3d
        '
        Me.chkSound3d.AutoSize = True
        Me.chkSound3d.Location = New System.Drawing.Point(469, 605)
        Me.chkSound3d.Name = "chkSound3d"
        Me.chkSound3d.Size = New System.Drawing.Size(83, 17)
        Me.chkSound3d.TabIndex = 59
        Me.chkSound3d.Text = "Set sound 3"
        Me.chkSound3d.UseVisualStyleBackColor = True
        Me.chkSound3d.Visible = False
        '
        'chkSound3a
        '
        Me.chkSound3a.AutoSize = True
        Me.chkSound3a.Location = New System.Drawing.Point(488, 156)
        Me.chkSound3a.Name = "chkSound3a"
        Me.chkSound3a.Size = New System.Drawing.Size(83, 17)
        Me.chkSound3a.TabIndex = 60
        Me.chkSound3a.Text = "Set sound 3"
        Me.chkSound3a.UseVisualStyleBackColor = True
        '
        'frmSound
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(696, 755)
        Me.Controls.Add(Me.chkSound3a)
        Me.Controls.Add(Me.chkSound3d)
        Me.Controls.Add(Me.chkSound3c)
        Me.Controls.Add(Me.chkSound3b)
        Me.Controls.Add(Me.lblWaveSound3)
        Me.Controls.Add(Me.btnFindWavFile3)
        Me.Controls.Add(Me.chkSound1d)
        Me.Controls.Add(Me.chkSound2d)
        Me.Controls.Add(Me.lblWaveFile3)
        Me.Controls.Add(Me.btnPlayCustomWav3)
        Me.Controls.Add(Me.btnFindWavFile2)
        Me.Controls.Add(Me.chkSound2b)
        Me.Controls.Add(Me.chkSound2a)
        Me.Controls.Add(Me.chkSound1b)
        Me.Controls.Add(Me.chkSound1a)
        Me.Controls.Add(Me.btnPlayCustomWav)
        Me.Controls.Add(Me.lblWaveFile)
        Me.Controls.Add(Me.btnFindWavFile)
        Me.Controls.Add(Me.btnPlay)
        Me.Controls.Add(Me.lstSounds)
        Me.Controls.Add(Me.lblWaveSound2)
        Me.Controls.Add(Me.lblWaveSound1)
        Me.Controls.Add(Me.chkSound1c)
        Me.Controls.Add(Me.chkSound2c)
        Me.Controls.Add(Me.lblWaveFile2)
        Me.Controls.Add(Me.btnPlayCustomWav2)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSound"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sound"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnFindWavFile2 As System.Windows.Forms.Button
    Friend WithEvents chkSound2b As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents lblWaveSound2 As System.Windows.Forms.Label
    Friend WithEvents lblWaveSound1 As System.Windows.Forms.Label
    Friend WithEvents chkSound2a As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound1b As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound1a As System.Windows.Forms.CheckBox
    Friend WithEvents btnPlayCustomWav As System.Windows.Forms.Button
    Friend WithEvents lblWaveFile As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnFindWavFile As System.Windows.Forms.Button
    Friend WithEvents btnPlay As System.Windows.Forms.Button
    Friend WithEvents lstSounds As System.Windows.Forms.ListBox
    Friend WithEvents chkSound1c As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound2c As System.Windows.Forms.CheckBox
    Friend WithEvents lblWaveFile2 As System.Windows.Forms.Label
    Friend WithEvents FileToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnPlayCustomWav2 As System.Windows.Forms.Button
    Friend WithEvents Sound2ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Sound1ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents PlayToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnFindWavFile3 As System.Windows.Forms.Button
    Friend WithEvents chkSound1d As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound2d As System.Windows.Forms.CheckBox
    Friend WithEvents lblWaveFile3 As System.Windows.Forms.Label
    Friend WithEvents btnPlayCustomWav3 As System.Windows.Forms.Button
    Friend WithEvents lblWaveSound3 As System.Windows.Forms.Label
    Friend WithEvents chkSound3b As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound3c As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound3d As System.Windows.Forms.CheckBox
    Friend WithEvents chkSound3a As System.Windows.Forms.CheckBox
    Friend WithEvents Sound3ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class

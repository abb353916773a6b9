' Lets the user assign a sound to each of three slots, kept in the shared strSound1, strSound2 and
' strSound3 values, and saves them to the current user's registry when the form closes. A slot's
' value is either one of five system sound names chosen from lstSounds or the full path of one of
' up to three WAV files picked with OpenFileDialog1. The picked paths live only in lblWaveFile,
' lblWaveFile2 and lblWaveFile3. Each slot has four check boxes: suffix a for the list and b, c, d
' for the three files. Checking one copies its source into the slot and unchecks the other three,
' so at most one stays checked per slot. The menu tests a slot through PlaySound1 to PlaySound3 or
' closes the form.
Imports System.Media   ' Sound
Imports System.IO
Imports System.Runtime.InteropServices  ' DLL Import

Public Class frmSound

    ''' <summary>
    ''' Runs on every close, including the Exit menu item. Empty slots are skipped, so a value saved
    ''' earlier is kept instead of being overwritten with an empty string. The close is never
    ''' cancelled: a registry error is shown and the form still closes.
    ''' </summary>
    Private Sub frmSound_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        Try
            ' Save sound settings
            If strSound1 <> "" Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\WiFi Scanner\Sound", "Sound1", strSound1)
            End If

            If strSound2 <> "" Then
                ' This key path differs from the one above only in letter case. Registry key names
                ' are case-insensitive, so all three values land in the same key.
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Sound", "Sound2", strSound2)
            End If

            If strSound3 <> "" Then
                My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Sound", "Sound3", strSound3)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Save Sound Settings")
        End Try

    End Sub

    Private Sub frmSound_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Load the sounds in the listbox
        If lstSounds.Items.Count = 0 Then
            lstSounds.Items.Add("Asterisk")
            lstSounds.Items.Add("Beep")
            lstSounds.Items.Add("Exclamation")
            lstSounds.Items.Add("Hand")
            lstSounds.Items.Add("Question")
        End If

        ' Shows the current slot values. An unset slot shows just its prefix.
        lblWaveSound1.Text = "Sound 1 (New): " & strSound1
        lblWaveSound2.Text = "Sound 2 (Open): " & strSound2
        lblWaveSound3.Text = "Sound 3 (Found): " & strSound3

    End Sub

    Private Sub btnPlay_Click(sender As Object, e As EventArgs) Handles btnPlay.Click

        ' Play the sound
        Select Case lstSounds.SelectedIndex
            Case 0
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
            Case 1
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Case 2
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Case 3
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
            Case 4
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Question)
        End Select

    End Sub

    Private Sub btnFindWavFile_Click(sender As Object, e As EventArgs) Handles btnFindWavFile.Click

        OpenFileDialog1.Title = "Open WAV file"
        OpenFileDialog1.Filter = "Wave files (*.wav)|*.wav"
        ' Clearing FileName first means a cancelled dialog leaves it empty. The next check relies
        ' on that to detect the cancel, because the result of ShowDialog is not inspected.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then Exit Sub

        ' Show the sound on the form
        lblWaveFile.Text = OpenFileDialog1.FileName

        ' Make the play button and set sound buttons visible
        btnPlayCustomWav.Visible = True
        ' The b boxes of all three slots stay hidden until a first file has been picked, so no
        ' slot can be pointed at this source before lblWaveFile holds a path.
        chkSound1b.Visible = True
        chkSound2b.Visible = True
        chkSound3b.Visible = True

        ' Play the file
        Try
            ' Plays a preview without waiting for it to finish. An unreadable or non-WAV file
            ' raises an error here, but its path has already been stored and offered to the slots.
            My.Computer.Audio.Play(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try

    End Sub

    Private Sub btnPlayCustomWav_Click(sender As Object, e As EventArgs) Handles btnPlayCustomWav.Click
        Try
            ' The label text is the only place the first file's path is kept, so this replays
            ' whatever was last picked with btnFindWavFile.
            My.Computer.Audio.Play(lblWaveFile.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try
    End Sub

    ''' <summary>
    ''' Same flow as btnFindWavFile_Click, but it feeds the second file source: lblWaveFile2 and the
    ''' c boxes of every slot.
    ''' </summary>
    Private Sub btnFindWavFile2_Click(sender As Object, e As EventArgs) Handles btnFindWavFile2.Click

        OpenFileDialog1.Title = "Open WAV file"
        OpenFileDialog1.Filter = "Wave files (*.wav)|*.wav"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then Exit Sub

        ' Show the sound on the form
        lblWaveFile2.Text = OpenFileDialog1.FileName

        ' Make the play button and set sound buttons visible
        btnPlayCustomWav2.Visible = True
        chkSound1c.Visible = True
        chkSound2c.Visible = True
        chkSound3c.Visible = True

        ' Play the file
        Try
            My.Computer.Audio.Play(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try

    End Sub

    Private Sub btnPlayCustomWav2_Click(sender As Object, e As EventArgs) Handles btnPlayCustomWav2.Click
        Try
            ' Replays the second picked file from its label. Errors are shown, not raised.
            My.Computer.Audio.Play(lblWaveFile2.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try
    End Sub

    Private Sub chkSound1a_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound1a.CheckedChanged

        If chkSound1a.Checked = True Then
            ' With no list selection, the box unchecks itself and leaves strSound1 unchanged. That
            ' uncheck raises this handler again with Checked False, which only refreshes the
            ' label. Example: with Beep selected at index 1, checking gives strSound1 = Beep and
            ' the label Sound 1 (New): Beep.
            Select Case lstSounds.SelectedIndex
                Case -1
                    MsgBox("No sound selected", MsgBoxStyle.Exclamation, "Set sound 1")
                    chkSound1a.Checked = False
                    Exit Sub
                Case 0
                    strSound1 = "Asterisk"
                Case 1
                    strSound1 = "Beep"
                Case 2
                    strSound1 = "Exclamation"
                Case 3
                    strSound1 = "Hand"
                Case 4
                    strSound1 = "Question"
            End Select

            ' Unchecking the sibling boxes raises their handlers with Checked False, and those
            ' only redraw the label, so there is no loop. Unchecking never clears strSound1; the
            ' slot keeps its last choice.
            chkSound1b.Checked = False
            chkSound1c.Checked = False
            chkSound1d.Checked = False
        End If

        lblWaveSound1.Text = "Sound 1 (New): " & strSound1

    End Sub

    Private Sub chkSound1b_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound1b.CheckedChanged

        If chkSound1b.Checked = True Then
            ' Copies the path as it is now. Picking a new first file later does not change
            ' strSound1 until this box is checked again.
            strSound1 = lblWaveFile.Text
            chkSound1a.Checked = False
            chkSound1c.Checked = False
            chkSound1d.Checked = False
        End If

        lblWaveSound1.Text = "Sound 1 (New): " & strSound1

    End Sub

    Private Sub chkSound1c_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound1c.CheckedChanged

        If chkSound1c.Checked = True Then
            ' Same pattern with the second file's path; chkSound1d does the same with the third.
            strSound1 = lblWaveFile2.Text
            chkSound1a.Checked = False
            chkSound1b.Checked = False
            chkSound1d.Checked = False
        End If

        lblWaveSound1.Text = "Sound 1 (New): " & strSound1

    End Sub

    Private Sub chkSound1d_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound1d.CheckedChanged

        If chkSound1d.Checked = True Then
            strSound1 = lblWaveFile3.Text
            chkSound1a.Checked = False
            chkSound1b.Checked = False
            chkSound1c.Checked = False
        End If

        lblWaveSound1.Text = "Sound 1 (New): " & strSound1

    End Sub

    ''' <summary>
    ''' Slot 2 repeats the slot 1 logic against strSound2 and boxes 2a to 2d, including the
    ''' self-uncheck when nothing is selected.
    ''' </summary>
    Private Sub chkSound2a_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound2a.CheckedChanged
        If chkSound2a.Checked = True Then
            Select Case lstSounds.SelectedIndex
                Case -1
                    MsgBox("No sound selected", MsgBoxStyle.Exclamation, "Set sound 2")
                    chkSound2a.Checked = False
                    Exit Sub
                Case 0
                    strSound2 = "Asterisk"
                Case 1
                    strSound2 = "Beep"
                Case 2
                    strSound2 = "Exclamation"
                Case 3
                    strSound2 = "Hand"
                Case 4
                    strSound2 = "Question"
            End Select

            chkSound2b.Checked = False
            chkSound2c.Checked = False
            chkSound2d.Checked = False
        End If

        lblWaveSound2.Text = "Sound 2 (Open): " & strSound2

    End Sub

    Private Sub chkSound2b_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound2b.CheckedChanged

        If chkSound2b.Checked = True Then
            ' Snapshot of the first file's path, as for slot 1.
            strSound2 = lblWaveFile.Text
            chkSound2a.Checked = False
            chkSound2c.Checked = False
            chkSound2d.Checked = False
        End If

        lblWaveSound2.Text = "Sound 2 (Open): " & strSound2

    End Sub

    Private Sub chkSound2c_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound2c.CheckedChanged
        If chkSound2c.Checked = True Then
            strSound2 = lblWaveFile2.Text
            chkSound2a.Checked = False
            chkSound2b.Checked = False
            chkSound2d.Checked = False
        End If

        lblWaveSound2.Text = "Sound 2 (Open): " & strSound2
    End Sub

    Private Sub chkSound2d_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound2d.CheckedChanged

        If chkSound2d.Checked = True Then
            strSound2 = lblWaveFile3.Text
            chkSound2a.Checked = False
            chkSound2b.Checked = False
            chkSound2c.Checked = False
        End If

        lblWaveSound2.Text = "Sound 2 (Open): " & strSound2

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click

        ' Closing raises FormClosing, which writes the non-empty slots to the registry.
        Me.Close()

    End Sub


    Private Sub Sound1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Sound1ToolStripMenuItem.Click

        ' Lets the user test slot 1 from the menu by calling PlaySound1.
        PlaySound1()

    End Sub

    Private Sub Sound2ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Sound2ToolStripMenuItem.Click

        PlaySound2()

    End Sub

    ''' <summary>
    ''' Third file source: lblWaveFile3 and the d boxes of every slot, with the same cancel check
    ''' and preview as the other two pickers.
    ''' </summary>
    Private Sub btnFindWavFile3_Click(sender As Object, e As EventArgs) Handles btnFindWavFile3.Click
        OpenFileDialog1.Title = "Open WAV file"
        OpenFileDialog1.Filter = "Wave files (*.wav)|*.wav"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()

        If OpenFileDialog1.FileName = "" Then Exit Sub

        ' Show the sound on the form
        lblWaveFile3.Text = OpenFileDialog1.FileName

        ' Make the play button and set sound buttons visible
        btnPlayCustomWav3.Visible = True
        ' The d boxes stay hidden until a third file exists.
        chkSound1d.Visible = True
        chkSound2d.Visible = True
        chkSound3d.Visible = True

        ' Play the file
        Try
            My.Computer.Audio.Play(OpenFileDialog1.FileName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try
    End Sub

    Private Sub btnPlayCustomWav3_Click(sender As Object, e As EventArgs) Handles btnPlayCustomWav3.Click
        Try
            ' Replays the third picked file from its label.
            My.Computer.Audio.Play(lblWaveFile3.Text)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Play WAV File")
        End Try
    End Sub

    Private Sub Sound3ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Sound3ToolStripMenuItem.Click
        PlaySound3()
    End Sub

    ''' <summary>
    ''' Slot 3 repeats the same logic for strSound3 and boxes 3a to 3d.
    ''' </summary>
    Private Sub chkSound3a_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound3a.CheckedChanged
        If chkSound3a.Checked = True Then
            Select Case lstSounds.SelectedIndex
                Case -1
                    MsgBox("No sound selected", MsgBoxStyle.Exclamation, "Set sound 3")
                    chkSound3a.Checked = False
                    Exit Sub
                Case 0
                    strSound3 = "Asterisk"
                Case 1
                    strSound3 = "Beep"
                Case 2
                    strSound3 = "Exclamation"
                Case 3
                    strSound3 = "Hand"
                Case 4
                    strSound3 = "Question"
            End Select

            chkSound3b.Checked = False
            chkSound3c.Checked = False
            chkSound3d.Checked = False
        End If

        lblWaveSound3.Text = "Sound 3 (Found): " & strSound3
    End Sub

    Private Sub chkSound3b_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound3b.CheckedChanged
        If chkSound3b.Checked = True Then
            ' Copies the first file's path into slot 3 at the moment of checking.
            strSound3 = lblWaveFile.Text
            chkSound3a.Checked = False
            chkSound3c.Checked = False
            chkSound3d.Checked = False
        End If

        lblWaveSound3.Text = "Sound 3 (Found): " & strSound3
    End Sub

    Private Sub chkSound3c_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound3c.CheckedChanged
        If chkSound3c.Checked = True Then
            strSound3 = lblWaveFile2.Text
            chkSound3a.Checked = False
            chkSound3b.Checked = False
            chkSound3d.Checked = False
        End If

        lblWaveSound3.Text = "Sound 3 (Found): " & strSound3
    End Sub

    Private Sub chkSound3d_CheckedChanged(sender As Object, e As EventArgs) Handles chkSound3d.CheckedChanged
        If chkSound3d.Checked = True Then
            ' Copies the third file's path into slot 3, as with the other file sources.
            strSound3 = lblWaveFile3.Text
            chkSound3a.Checked = False
            chkSound3b.Checked = False
            chkSound3c.Checked = False
        End If

        lblWaveSound3.Text = "Sound 3 (Found): " & strSound3
    End Sub
End Class

''' <summary>
''' Settings and GPS position shared by the forms, and the three alert sounds.
''' </summary>
Module modGlobal
    Public strSound1 As String          '   Sound 1: a row new to the saved list
    Public strSound2 As String          '   Sound 2: an Open network
    Public strSound3 As String          '   Sound 3: the SSID or BSSID searched for
    Public strFound As String           '   SSID or BSSID searched for, "None" when empty
    Public strGPSport As String
    Public strGPSbaud As String
    Public blnGetGPSdata As Boolean     '   True while frmGPS receives a position
    Public strCoordinate1 As String     '   Latitude, signed decimal degrees
    Public strCoordinate2 As String     '   Longitude, signed decimal degrees

    Public Sub PlaySound1()
        PlaySound(strSound1)
    End Sub

    Public Sub PlaySound2()
        PlaySound(strSound2)
    End Sub

    Public Sub PlaySound3()
        PlaySound(strSound3)
    End Sub

    ' --- A name from frmSound's list plays that system sound; any other value is the path of a WAV file
    Private Sub PlaySound(ByVal strSound As String)
        Select Case strSound
            Case ""
                ' Nothing chosen, nothing played
            Case "Asterisk"
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Asterisk)
            Case "Beep"
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Beep)
            Case "Exclamation"
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Exclamation)
            Case "Hand"
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Hand)
            Case "Question"
                My.Computer.Audio.PlaySystemSound(System.Media.SystemSounds.Question)
            Case Else
                ' Mono reads the file on a worker thread, where a missing file ends the program: Load reads it
                ' here first, so a missing file raises on the caller, whose Try shows the error
                Call New System.Media.SoundPlayer(strSound).Load()
                My.Computer.Audio.Play(strSound)
        End Select
    End Sub
End Module

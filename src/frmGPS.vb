Imports System.IO.Ports
Imports System.Globalization

Public Class frmGPS
    ''' <summary>
    ''' ReadNMEA appends each read here and cuts whole lines off the front, so a sentence split over
    ''' two reads waits here until its line feed arrives.
    ''' </summary>
    Private strReceived As String = ""  '   Characters received after the last whole NMEA line

    Private Sub frmGPS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' cboPort still shows the saved port even when GetPortNames no longer lists it.
        cboPort.Items.AddRange(SerialPort.GetPortNames())
        cboPort.Text = strGPSport
        cboBaud.Text = strGPSbaud
    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click
        Try
            ' Closing any port opened by an earlier Start lets PortName and BaudRate be set, since
            ' an open SerialPort refuses a new PortName.
            StopGPS()
            SerialPort1.PortName = cboPort.Text
            ' A baud entry that is not a number makes CInt throw, so the Catch shows the message
            ' and nothing is opened or saved.
            SerialPort1.BaudRate = CInt(cboBaud.Text)
            SerialPort1.Open()
            ' The settings reach the registry only after Open succeeds, so a port that fails to
            ' open is never saved.
            strGPSport = cboPort.Text
            strGPSbaud = cboBaud.Text
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\GPS", "Port", strGPSport)
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\GPS", "Baud", strGPSbaud)
            ' Text left from an earlier session is dropped, so it cannot join the first new line.
            strReceived = ""
            ' Mono never raises DataReceived, so the timer polls the port.
            tmrGPS.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "GPS")
        End Try
    End Sub

    Private Sub btnStop_Click(sender As Object, e As EventArgs) Handles btnStop.Click
        StopGPS()
    End Sub

    Private Sub frmGPS_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        StopGPS()
    End Sub

    Private Sub StopGPS()
        tmrGPS.Enabled = False
        If SerialPort1.IsOpen Then SerialPort1.Close()
        blnGetGPSdata = False
    End Sub

    Private Sub tmrGPS_Tick(sender As Object, e As EventArgs) Handles tmrGPS.Tick
        Try
            ' An error here, such as a port that has gone, stops the polling and closes the port
            ' before the message shows.
            If SerialPort1.BytesToRead > 0 Then ReadNMEA(SerialPort1.ReadExisting())
        Catch ex As Exception
            StopGPS()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "GPS")
        End Try
    End Sub

    ' --- Takes the characters received and reads each whole line as an NMEA sentence
    Friend Sub ReadNMEA(ByVal strData As String)
        Dim intEnd As Integer

        strReceived &= strData
        intEnd = InStr(strReceived, vbLf)
        Do While intEnd > 0
            ' InStr and Mid count from 1, so the line is everything before the line feed; Trim
            ' drops the carriage return of a CRLF ending.
            ReadSentence(Mid(strReceived, 1, intEnd - 1).Trim)
            strReceived = Mid(strReceived, intEnd + 1)
            intEnd = InStr(strReceived, vbLf)
        Loop
    End Sub

    ' --- RMC with status A, or GGA with a fix quality above 0, gives the position
    Private Sub ReadSentence(ByVal strSentence As String)
        Dim arrField() As String = Split(strSentence, ",")

        ' Both RMC and GGA use fields up to index 6, so shorter sentences, such as a cut-off line,
        ' are skipped before any index can fail.
        If arrField.Length < 7 Then Exit Sub
        ' "$GPRMC", "$GNRMC" and so on: the talker comes before the sentence type
        Select Case Mid(arrField(0), 4)
            Case "RMC"
                If arrField(2) = "A" Then SetPosition(arrField(3), arrField(4), arrField(5), arrField(6))
            Case "GGA"
                ' Val gives 0 for a fix quality of "0" or an empty field, so no position is set.
                If Val(arrField(6)) > 0 Then SetPosition(arrField(2), arrField(3), arrField(4), arrField(5))
        End Select
    End Sub

    Private Sub SetPosition(ByVal strLatitude As String, ByVal strNorthSouth As String, ByVal strLongitude As String, ByVal strEastWest As String)
        strCoordinate1 = MakeDegrees(strLatitude, strNorthSouth = "S")
        strCoordinate2 = MakeDegrees(strLongitude, strEastWest = "W")
        lblLatitude.Text = "Latitude: " & strCoordinate1
        lblLongitude.Text = "Longitude: " & strCoordinate2
        blnGetGPSdata = True
    End Sub

    ' --- NMEA's (d)ddmm.mmmm to signed decimal degrees, written with a point for the map link
    Private Function MakeDegrees(ByVal strValue As String, ByVal blnNegative As Boolean) As String
        Dim dblValue As Double = Val(strValue)
        Dim dblDegrees As Double = Int(dblValue / 100)

        ' For "4807.038": Int(48.07038) is 48, and the remaining 7.038 minutes over 60 add 0.1173,
        ' giving 48.1173; "01131.000" gives 11 + 31/60 = 11.516667.
        dblDegrees += (dblValue - dblDegrees * 100) / 60
        If blnNegative Then dblDegrees = -dblDegrees
        ' The invariant culture keeps a point even where the user's culture writes a comma, such
        ' as fr-BE.
        Return dblDegrees.ToString("0.######", CultureInfo.InvariantCulture)
    End Function
End Class

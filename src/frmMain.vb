' Polls the wireless networks in range by running netsh, shows each access point as a fixed-width
' row in lstNetworks, and keeps every row not seen before in lstSave for the whole session. Timer1
' drives repeated scans through GetWirelessInfo, which parses the command output, builds rows with
' the padding helpers and hands them to SaveNetworksToList. blnWait and tmrWait pause polling
' after an error or an empty scan. Rows built in GetWirelessInfo are cut apart again by character
' position in SaveNetworksToList and SaveNetworksToFile, so changing any width means changing all
' three. On closing, the saved rows go to a text log and an HTML table in the user's Documents
' folder.
Imports System.IO
Imports System.Net
Public Class frmMain
    Private blnWait As Boolean          '   True if waiting on error condition or audio found 
    ''' <summary>
    ''' When True, SaveNetworksToList compares the first 77 characters of a row (SSID through MAC,
    ''' signal included), so a known network with a new signal level is saved again; when False only
    ''' the first 20 characters, part of the padded SSID, are compared.
    ''' </summary>
    Private blnSavePowerDifferences As Boolean  '
    Private strLogFileLocation As String
    Private strHTMLfileLocation As String
    ''' <summary>
    ''' Session start, set in Load and written as the log header when the files are saved.
    ''' </summary>
    Private dteStart As Date
    Private blnWidthNormal As Boolean
    ' -------------------------------------------------------------------------------------------------
    ' --------------------- Getting wireless networks and saving the ones no longer there -------------------------------------
    Private Sub GetWirelessInfo()
        ' intStart, intStart2 and intStart3 hold 1-based positions from InStr, where 0 means not
        ' found.
        Dim intStart As Integer
        Dim intStart2 As Integer
        Dim intStart3 As Integer
        Dim strAuthentication As String
        Dim objProcess As New Process
        Dim strInfo As String
        Dim arrInfo() As String
        Dim strBSSID As String
        Dim strSignal As String
        Dim strTemp As String
        Dim strSSID As String


        ' Values carry over from one output line to the next: a row is assembled when a Signal
        ' line arrives, using the latest SSID, Authentication and BSSID seen before it; resetting
        ' them here keeps values from the previous scan out of the first row.
        strSSID = ""
        strBSSID = ""
        strAuthentication = ""
        lblError.Text = ""
        lblStatus.Text = "Retrieving networks..."
        ' Lets the form repaint the status text before the blocking netsh call.
        Application.DoEvents()
        lstNetworks.Items.Clear()   ' --- Getting ready to draw the list box


        Try
            ''   --- Here you might want to filter the string until you just get the part you need, I will show kind of a crude way next.
            ''       I typically like to have a class in that case to read the data into based on the spec of what I am parsing, but the "And" etc work well too --- 
            objProcess.StartInfo.FileName = "netsh"
            objProcess.StartInfo.Arguments = "wlan show networks mode=bssid"
            objProcess.StartInfo.UseShellExecute = False
            objProcess.StartInfo.CreateNoWindow = True
            objProcess.StartInfo.RedirectStandardOutput = True
            objProcess.Start()
            ' Reading all output before WaitForExit avoids blocking when the child process fills
            ' the redirected output buffer.
            strInfo = objProcess.StandardOutput.ReadToEnd()
            objProcess.WaitForExit()

            arrInfo = Split(strInfo, vbCrLf)
            For Each strInfo In arrInfo
                intStart = InStr(strInfo, "SSID")
                If intStart > 0 Then
                    ' BSSID lines also contain "SSID", so a line is taken as an SSID header only
                    ' when "BSSID" is absent.
                    intStart2 = InStr(strInfo, "BSSID")
                    If intStart2 = 0 Then
                        ' --- Let's pickup the SSID
                        intStart3 = InStr(strInfo, ":")
                        ' The value starts two characters after the first colon, skipping ": "; a
                        ' header with nothing after the colon yields an empty name, later padded
                        ' to 25 spaces.
                        strSSID = Mid(strInfo, intStart3 + 2)
                        ' The search compares the trimmed SSID case-sensitively; a match plays the
                        ' third sound on every scan that sees it.
                        If strSSID.Trim = strFound Then
                            PlaySound3()
                        End If
                        strSSID = MakeSSIDSameSize(strSSID)
                    End If
                End If

                intStart = InStr(strInfo, "Authentication")
                If intStart > 0 Then
                    ' The authentication value is taken from the fixed column 31 of the line, not
                    ' from the colon position.
                    strAuthentication = Mid(strInfo, 31)
                    strAuthentication = MakeAuthenticationSameSize(strAuthentication)
                    ' Checked after padding, so Trim is needed; an open network plays the second
                    ' sound on every scan it appears in.
                    If strAuthentication.Trim = "Open" Then
                        PlaySound2()
                    End If
                End If

                intStart = InStr(strInfo, "BSSID")
                If intStart > 0 Then
                    ' --- Let's pickup the MAC address
                    intStart2 = InStr(strInfo, ":")
                    ' The address itself contains colons, so only the first colon on the line
                    ' marks where the value starts.
                    strBSSID = Mid(strInfo, intStart2 + 2)
                    ' Unlike the SSID check, this comparison ignores case, so the search string
                    ' can be either a network name or an address.
                    If strBSSID.Trim.ToLower = strFound.ToLower Then
                        PlaySound3()
                    End If
                End If


                intStart = InStr(strInfo, "Signal")
                If intStart > 0 Then
                    ' --- Let's pickup the Power
                    ' Five characters, as "90%  ", so that 100% and one-digit signals keep the later
                    ' columns in place.
                    strSignal = Mid(strInfo, 31).Trim.PadRight(5)
                    ' Row layout by 1-based position: SSID 1-25, a space, authentication 27-41,
                    ' six spaces, signal 48-52, six spaces, MAC from 59 (to 75 for a 17-character
                    ' address), six spaces, then the time; with GPS the time is right-aligned in
                    ' 22 characters at 82-103 and the coordinates start at 110.
                    If blnGetGPSdata Then
                        strTemp = strSSID & " " & strAuthentication & "      " & strSignal & "      " & strBSSID & "      " & MakeNowSameSize(Now()) & "      " & strCoordinate1 & " " & strCoordinate2
                    Else
                        strTemp = strSSID & " " & strAuthentication & "      " & strSignal & "      " & strBSSID & "      " & Now()
                    End If
                    lstNetworks.Items.Add(strTemp)
                End If
            Next

            ' Runs after the list is complete so every row of this scan is compared against the
            ' saved rows.
            SaveNetworksToList()
            lblStatus.Text = ""
            ' An empty scan shows the first line of the netsh output as the error text and pauses
            ' polling until tmrWait fires.
            If lstNetworks.Items.Count = 0 Then
                lblError.Text = arrInfo(0)
                blnWait = True
                tmrWait.Enabled = True
            End If
            Application.DoEvents()
        Catch ex As Exception
            lblStatus.Text = ""
            lblError.Text = ex.Message

            ' Polling stops on any failure; tmrWait_Tick later clears blnWait and restarts Timer1.
            blnWait = True
            tmrWait.Enabled = True
        Finally
            objProcess.Dispose()
        End Try

    End Sub


    ' --- If previous empty, add all networks found to previous list
    ' --- If previous not empty, add new networks found to the previous list which were not there before
    Private Sub SaveNetworksToList()
        ' Each row in lstNetworks is compared by prefix with every saved row; a row with no match
        ' is appended to lstSave and plays the first sound, once per new row. With
        ' blnSavePowerDifferences True, one access point seen at 80% and then 82% differs within
        ' columns 48-52, so both rows are kept; with it False, two networks whose padded names
        ' share the first 20 characters count as one.
        Dim i, x As Integer
        Dim blnFound As Boolean

        If lstNetworks.Items.Count <= 0 Then
            Exit Sub
        End If

        For i = 0 To lstNetworks.Items.Count - 1
            blnFound = False
            For x = 0 To lstSave.Items.Count - 1
                If blnSavePowerDifferences Then
                    If Mid(lstSave.Items(x), 1, 77) = Mid(lstNetworks.Items(i), 1, 77) Then
                        blnFound = True
                        Exit For
                    End If
                Else
                    If Mid(lstSave.Items(x), 1, 20) = Mid(lstNetworks.Items(i), 1, 20) Then
                        blnFound = True
                        Exit For
                    End If
                End If
            Next
            If blnFound = False Then
                lstSave.Items.Add(lstNetworks.Items(i))
                PlaySound1()
            End If
        Next
    End Sub

    ' -------------------------------------------------------------------------------------------------
    ' -------------------------------------------------------------------------------------------------
    ' -------------------------------------------------------------------------------------------------
    ' --- This procedure is needed, but not necessary in your app ---- 
    ' --- Just cleans up the string so you don't have stuff after that is unwanted in case you continue processing the string for something you need ---- 
    Private Function MakeSSIDSameSize(ByVal strSSID As String) As String
        ' Returns exactly 25 characters: a 30-character name becomes its first 24 characters plus
        ' ".", a 7-character name gets 18 trailing spaces, and a 25-character name is returned
        ' unchanged.
        Dim intLen As Integer
        Dim strTemp As String

        strTemp = strSSID
        intLen = Len(strTemp)
        ' --- Make strings all the same size --- 
        If intLen > 25 Then
            strTemp = Mid(strTemp, 1, 24)
            strTemp = strTemp & "."
        End If
        If intLen < 25 Then
            strTemp = strTemp & StrDup(25 - intLen, " ")
        End If

        Return strTemp
    End Function

    Private Function MakeAuthenticationSameSize(ByVal strAuthentication As String) As String
        ' Same scheme at 15 characters: "WPA2-Personal" (13) gets two trailing spaces, and
        ' anything longer than 15 becomes its first 14 characters plus ".".
        Dim intLen As Integer
        Dim strTemp As String

        strTemp = strAuthentication
        intLen = Len(strTemp)
        ' --- Make strings all the same size --- 
        If intLen > 15 Then
            strTemp = Mid(strTemp, 1, 14)
            strTemp = strTemp & "."
        End If
        If intLen < 15 Then
            strTemp = strTemp & StrDup(15 - intLen, " ")
        End If

        Return strTemp
    End Function


    Public Function MakeNowSameSize(ByVal dteNow As Date) As String
        ' Right-aligns the date's default string in 22 characters by padding on the left; a longer
        ' string is returned unchanged.
        Dim intLen As Integer
        Dim strTemp As String

        strTemp = dteNow.ToString
        intLen = Len(strTemp)
        ' --- Make strings all the same size --- 
        If intLen < 22 Then
            strTemp = StrDup(22 - intLen, " ") & strTemp
        End If

        Return strTemp
    End Function

    Public Function MakeDateSameSize(ByVal strDate As String) As String
        ' Same right alignment as MakeNowSameSize, applied to a timestamp already cut from a saved
        ' row, so log and HTML dates line up.
        Dim intLen As Integer
        Dim strTemp As String

        strTemp = strDate
        intLen = Len(strTemp)
        ' --- Make strings all the same size --- 
        If intLen < 22 Then
            strTemp = StrDup(22 - intLen, " ") & strTemp
        End If

        Return strTemp
    End Function

    Private Sub SaveNetworksToFile()
        ' Writes the session's saved rows twice: appended to the text log, so earlier sessions
        ' stay in it, and as a new HTML table that replaces the previous file on each save.
        Dim i As Integer
        Dim output As StreamWriter = Nothing
        Dim strNetwork As String
        Dim strSSID As String
        Dim strSignal As String
        Dim strAuthentication As String
        Dim strTimestamp As String
        Dim strPosition As String
        Dim output2 As StreamWriter = Nothing
        Dim strMAC As String
        Dim strDigit As String
        Dim blnLocallyAdministered As Boolean

        Try
            output = File.AppendText(strLogFileLocation)
            output2 = File.CreateText(strHTMLfileLocation)

            ' The start time and the time of saving bracket this session's entries in the log.
            output.WriteLine(MakeNowSameSize(dteStart) & " - Start")
            output.WriteLine(MakeNowSameSize(dteStart))
            output2.WriteLine("<!DOCTYPE html>")
            output2.WriteLine("<html>")
            output2.WriteLine("<head>")
            output2.WriteLine("<title>WiFi Scanner</title>")
            ' A monospace font keeps the padded fields aligned inside the cells.
            output2.WriteLine("<style>	td { font-family: ""Lucida Console""; font-style: normal; font-size: 1.0em; }	</style>")
            output2.WriteLine("</head>")
            output2.WriteLine("<body>")
            output2.WriteLine("<table align=center cellspacing=5 cellpadding=5 border=6>")

            For i = 0 To lstSave.Items.Count - 1
                output2.WriteLine("<tr>")
                ' A GPS row has its 22-character time at 82-103 and coordinates from 110, so it is
                ' at least 107 characters long; shorter rows are taken as rows without position.
                If Len(lstSave.Items(i)) < 107 Then
                    strNetwork = Mid(lstSave.Items(i), 1, 77)
                    ' Everything after column 77 is the time with its leading spaces, removed by
                    ' Trim.
                    strTimestamp = Mid(lstSave.Items(i), 78)
                    output.WriteLine(MakeDateSameSize(strTimestamp.Trim) & "    " + strNetwork.TrimEnd())
                    ' Slices follow the row layout built in GetWirelessInfo: SSID with its
                    ' separating space, authentication with its trailing gap, signal with its gap,
                    ' then the 17-character MAC.
                    strSSID = Mid(strNetwork, 1, 26)
                    strAuthentication = Mid(strNetwork, 27, 21)
                    strSignal = Mid(strNetwork, 48, 11)
                    strMAC = Mid(strNetwork, 59, 17)
                    ' Every cell text and link part is HTML-encoded, so characters such as < or &
                    ' in a network name cannot break the table.
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(MakeDateSameSize(strTimestamp.Trim)) & "</td>")
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(strSSID) & "</td>")
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(strAuthentication) & "</td>")
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(strSignal) & "</td>")

                    ' --- The second digit of the MAC address decides whether a vendor lookup link is written
                    strDigit = Mid(strMAC, 2, 1)
                    ' The second hex digit holds the locally administered bit of the first octet,
                    ' set for 2, 3, 6, 7, A, B, E and F. For "02:1a:..." the digit is 2 and the
                    ' address is written as plain text, while "00:1a:..." gets a vendor lookup
                    ' link, since a locally administered address has no assigned vendor.
                    Select Case strDigit.ToUpper
                        Case "2", "3", "6", "7", "A", "B", "E", "F"
                            blnLocallyAdministered = True
                        Case Else
                            blnLocallyAdministered = False
                    End Select
                    If blnLocallyAdministered = True Then
                        output2.WriteLine("<td>" & WebUtility.HtmlEncode(strMAC) & "</td>")
                    Else
                        output2.WriteLine("<td><a href=""https://api.macvendors.com/" & WebUtility.HtmlEncode(strMAC) & """ target=""_blank"">" & WebUtility.HtmlEncode(strMAC) & "</a></td>")
                    End If
                    ' An empty position cell keeps six cells in every row.
                    output2.WriteLine("<td>" & " " & "</td>")

                Else
                    strNetwork = Mid(lstSave.Items(i), 1, 77)
                    ' Columns 78-106 hold the spaced, right-aligned time; from 108 onward the
                    ' coordinates, trimmed before use.
                    strTimestamp = Mid(lstSave.Items(i), 78, 29)
                    strPosition = Mid(lstSave.Items(i), 108)
                    output.WriteLine(MakeDateSameSize(strTimestamp.Trim) & "    " + strNetwork.TrimEnd() & "        " + strPosition.Trim)
                    strSSID = Mid(strNetwork, 1, 26)
                    strAuthentication = Mid(strNetwork, 27, 21)
                    strSignal = Mid(strNetwork, 48, 11)
                    strMAC = Mid(strNetwork, 59, 17)
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(MakeDateSameSize(strTimestamp.Trim)) & "</td>")
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(strSSID) & "</td>")
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(strAuthentication) & "</td>")
                    output2.WriteLine("<td>" & WebUtility.HtmlEncode(strSignal) & "</td>")
                    output2.WriteLine("<td><a href=""https://api.macvendors.com/" & WebUtility.HtmlEncode(strMAC) & """>" & WebUtility.HtmlEncode(strMAC) & "</a></td>")
                    ' The trimmed coordinates serve both as the map link path and as its text.
                    output2.WriteLine("<td><a href=""https://www.google.com/maps/place/" & WebUtility.HtmlEncode(strPosition.Trim) & """>" & WebUtility.HtmlEncode(strPosition.Trim) & "</a></td>")

                End If
                output2.WriteLine("</tr>")
            Next
            output.WriteLine(MakeNowSameSize(Now()))
            output.WriteLine(MakeNowSameSize(Now()) & " - End")
            output2.WriteLine("</table>")
            output2.WriteLine("</body>")
            output2.WriteLine("</html>")

            output.Close()
            output2.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Save To File")
        Finally
            ' After an error the writers are still open: closing them keeps the lines written.
            If output IsNot Nothing Then output.Close()
            If output2 IsNot Nothing Then output2.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Runs for every way the form closes, including the Exit menu, so the saved rows are written
    ''' once at the end of the session; until then the files hold nothing from this session.
    ''' </summary>
    Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' --- Close the GPS form
        frmGPS.Close()
        ' --- Save networks to file before closing the application
        SaveNetworksToFile()
    End Sub


    ' -------------------------------------------------------------------------------------------------
    ' -------------------------------------------------------------------------------------------------
    ' This loads all the settings

    Private Sub frmMain_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' --- Make sure we have a bunch of defaults for first run

        Try
            ' Each read supplies a default used when the value is absent, so a first run starts
            ' with three system sound names, a search for "None" and 9600 baud.
            strSound1 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Sound", "Sound1", "Hand")
            strSound2 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Sound", "Sound2", "Exclamation")
            strSound3 = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Sound", "Sound3", "Asterisk")
            strFound = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Search", "Station", "None")
            strGPSport = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\GPS", "Port", "")
            strGPSbaud = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\GPS", "Baud", "9600")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Load Settings")
        End Try
        blnGetGPSdata = False
        ' A value stored as an empty string overrides the default, so these checks restore it; if
        ' a read failed, a Nothing string also compares equal to "" in VB.
        If strGPSbaud = "" Then
            strGPSbaud = "9600"
        End If
        If strFound = "" Then
            strFound = "None"
        End If

        dteStart = Now()

        strLogFileLocation = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "WiFi scanner.txt")
        strHTMLfileLocation = My.Computer.FileSystem.CombinePath(My.Computer.FileSystem.SpecialDirectories.MyDocuments, "WiFi_scanner.htm")

        ' Start with full row comparison, signal included, matching the checked menu item.
        blnSavePowerDifferences = True
        SavePowerDifferencesToolStripMenuItem.Checked = True
        blnWait = False
        blnWidthNormal = True

        ' The first scan runs during load; polling starts here only if that scan neither failed
        ' nor came back empty, otherwise tmrWait starts it.
        GetWirelessInfo()
        If blnWait = False Then Timer1.Enabled = True       '---- Reach every so often 
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False                      '---- Reset so we don't overwrite next time around when polling for new info and waiting for a long time if needed 
        GetWirelessInfo()                           '---- Get the information -------- 
        If blnWait = False Then Timer1.Enabled = True   '---- Go look for wireless networks again --- Else do not enable if we are waiting on something
    End Sub

    Private Sub tmrWait_Tick(sender As Object, e As EventArgs) Handles tmrWait.Tick

        ' One-shot pause: ends the wait and hands control back to Timer1.
        tmrWait.Enabled = False
        blnWait = False
        Timer1.Enabled = True

    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ShowLogFileLocationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowLogFileLocationToolStripMenuItem.Click
        MsgBox(strLogFileLocation & vbCrLf & strHTMLfileLocation, MsgBoxStyle.Information, "Log File Location")
    End Sub

    Private Sub SavePowerDifferencesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SavePowerDifferencesToolStripMenuItem.Click
        ' Toggles the comparison mode; it takes effect on the next scan and leaves rows already
        ' saved as they are.
        If blnSavePowerDifferences = False Then
            blnSavePowerDifferences = True
            SavePowerDifferencesToolStripMenuItem.Checked = True
        Else
            blnSavePowerDifferences = False
            SavePowerDifferencesToolStripMenuItem.Checked = False
        End If

    End Sub

    Private Sub SoundToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SoundToolStripMenuItem.Click
        frmSound.ShowDialog()
    End Sub

    Private Sub GPSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GPSToolStripMenuItem.Click
        ' Shown modeless, so scanning continues while it is open.
        frmGPS.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox1.ShowDialog()
    End Sub

    Private Sub ShowDetailsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowDetailsToolStripMenuItem.Click
        frmShowRawData.ShowDialog()
    End Sub

    Private Sub ShowMACAddressesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShowMACAddressesToolStripMenuItem.Click
        frmShowMAC.ShowDialog()
    End Sub

    Private Sub WidthNormalToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WidthNormalToolStripMenuItem.Click
        ' Toggles between two sizes; in both, the list box is 66 pixels narrower than the form.
        If blnWidthNormal = True Then
            ' --- Widen form and listbox in width
            Me.Width = 1450
            lstNetworks.Width = 1384
            blnWidthNormal = False
        Else
            Me.Width = 644
            lstNetworks.Width = 578
            blnWidthNormal = True
        End If
    End Sub

    Private Sub FoundsearchForToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FoundsearchForToolStripMenuItem.Click
        ' --- Display form to select which SSID we are looking for with
        frmFind.ShowDialog()

        ' After the dialog closes, an empty search value becomes "None", the same default Load
        ' uses.
        If strFound = "" Then
            strFound = "None"
        End If
        ' --- Save setting for which SSId to play sound to when found 
        Try
            ' Written under the key that Load reads at start, so the search survives restarts.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Telvelia.com\WiFi Scanner\Search", "Station", strFound)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Save Setting")
        End Try
    End Sub
End Class

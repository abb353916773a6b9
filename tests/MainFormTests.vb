Imports System.IO
Imports Microsoft.Win32

''' <summary>
''' The main window's jobs, through frmMain as the program starts it.
''' </summary>
Public Class MainFormTests
    ''' <summary>
    ''' Fields follow SetNetworks' "SSID|Authentication|Encryption|BSSID|Signal|Channel" order.
    ''' </summary>
    Private Const strHomeNet As String = "HomeNet|WPA2-Personal|CCMP|00:1a:2b:3c:4d:5e|90|6"
    Private Const strCafe As String = "Cafe Free WiFi|Open|None|00:25:9c:11:22:33|62|11"
    Private Const strHotspot As String = "Phone Hotspot|WPA3-Personal|CCMP|da:a1:19:5e:77:10|83|149"
    Private Const strKey As String = "HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\"

    <Fact>
    Public Sub StartListsARowForEachBSSIDAndScansAgainOnTheTimer()
        SetNetworks("OfficeNet|WPA2-Enterprise|CCMP|00:0c:42:aa:bb:01|78|36", "OfficeNet|WPA2-Enterprise|CCMP|00:0c:42:aa:bb:02|45|1")
        Using frm As New frmMain
            frm.Show()
            Assert.Equal(2, frm.lstNetworks.Items.Count)
            Dim strRow As String = frm.lstNetworks.Items(1)
            ' Columns are fixed: the SSID is padded to 26 characters (9 + 17), the authentication
            ' to 21 (15 + 6), then the signal, padding and the BSSID.
            Assert.StartsWith("OfficeNet" & Space(17) & "WPA2-Enterprise" & Space(6) & "45%  " & Space(6) & "00:0c:42:aa:bb:02", strRow)
            ' The scan time starts at column 76, and CDate must read it as a time within the last
            ' minute.
            Assert.InRange(CDate(Mid(strRow, 76).Trim), Now.AddMinutes(-1), Now)
            Assert.True(frm.Timer1.Enabled)
            Assert.Equal(5000, frm.Timer1.Interval)

            SetNetworks(strHomeNet)
            ' Tick raises Timer1 as the message loop would; the list is rebuilt from this scan
            ' alone, so the OfficeNet rows go.
            Tick(frm.Timer1)
            Assert.StartsWith("HomeNet ", Assert.Single(frm.lstNetworks.Items))
            Assert.True(frm.Timer1.Enabled)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AlertsPlaySound1ForNewRowsSound2ForOpenAndSound3ForTheSearch()
        ' A sound that starts stops the one playing, so each scan below looks at one alert
        Registry.SetValue(strKey & "Sound", "Sound1", MakeWav(&H11))
        Registry.SetValue(strKey & "Sound", "Sound2", MakeWav(&H22))
        Registry.SetValue(strKey & "Sound", "Sound3", MakeWav(&H33))
        ' With the search set to "None", the first scan cannot play Sound3.
        Registry.SetValue(strKey & "Search", "Station", "None")
        SetNetworks(strHomeNet, strCafe)
        Using frm As New frmMain
            frm.Show()
            ' Both rows are new on the first scan, so Sound1's mark 11 is recorded and the search
            ' mark 33 is not.
            Assert.Equal("11", MarksPlayed(&H11, &H33))

            ' Rows already saved are not new, and an SSID is found only in its own case
            strSound1 = MakeWav(&H44)
            strSound2 = MakeWav(&H55)
            strFound = "homenet"
            Tick(frm.Timer1)
            ' Nothing is new, so mark 44 is absent; Cafe is still Open, giving 55; "homenet" does
            ' not match "HomeNet", so 33 is absent.
            Assert.Equal("55", MarksPlayed(&H33, &H44, &H55))

            ' A BSSID is found in any case
            strFound = "00:1A:2B:3C:4D:5E"
            ' Cafe is gone, so there is no Open alert, and the upper-case BSSID still matches the
            ' lower-case one reported.
            SetNetworks(strHomeNet)
            Tick(frm.Timer1)
            Assert.Equal("33", MarksPlayed(&H33, &H44))
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AWavFileThatIsGoneShowsTheErrorAndTheProgramGoesOn()
        ' The registry points Sound1 at a file that does not exist.
        Registry.SetValue(strKey & "Sound", "Sound1", Path.Combine(strFolder, "gone.wav"))
        SetNetworks(strHomeNet)
        Try
            Using frm As New frmMain
                frm.Show()
                ' The scan still lists its row, the error names the file, and tmrWait runs.
                Assert.Equal(1, frm.lstNetworks.Items.Count)
                Assert.Contains("gone.wav", frm.lblError.Text)
                Assert.True(frm.tmrWait.Enabled)
                frm.Close()
            End Using
        Finally
            Registry.SetValue(strKey & "Sound", "Sound1", "")
        End Try
    End Sub

    <Fact>
    Public Sub NoNetworksShowsTheReasonAndWaitsForTmrWaitBeforeScanningAgain()
        ' With no networks file there is no wireless interface to report.
        SetNetworks()
        Using frm As New frmMain
            frm.Show()
            Assert.Equal("There is no wireless interface on the system.", frm.lblError.Text)
            ' Timer1 is off and tmrWait is on, so no scan runs until tmrWait ticks.
            Assert.False(frm.Timer1.Enabled)
            Assert.True(frm.tmrWait.Enabled)

            SetNetworks(strHomeNet)
            ' A tmrWait tick turns itself off and turns Timer1 back on; the next scan clears the
            ' error.
            Tick(frm.tmrWait)
            Assert.False(frm.tmrWait.Enabled)
            Assert.True(frm.Timer1.Enabled)
            Tick(frm.Timer1)
            Assert.Equal("", frm.lblError.Text)
            Assert.Equal(1, frm.lstNetworks.Items.Count)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub SavePowerDifferencesKeepsAChangedSignalUntilTurnedOff()
        SetNetworks(strHomeNet)
        Using frm As New frmMain
            frm.Show()
            ' Save power differences is on when the program starts.
            Assert.True(frm.SavePowerDifferencesToolStripMenuItem.Checked)
            SetNetworks(strHomeNet.Replace("|90|", "|80|"))
            Tick(frm.Timer1)
            ' HomeNet at 80% differs from the saved row at 90%, so a second row is saved.
            Assert.Equal(2, frm.lstSave.Items.Count)

            ' Off, the first 20 SSID characters decide: another signal or BSSID of HomeNet is not new
            frm.SavePowerDifferencesToolStripMenuItem.PerformClick()
            Assert.False(frm.SavePowerDifferencesToolStripMenuItem.Checked)
            SetNetworks(strHomeNet.Replace("|90|", "|70|"), strHomeNet.Replace("5e|90", "5f|60"), strCafe)
            Tick(frm.Timer1)
            ' Of the three lines, only Cafe is new: 2 + 1 = 3 rows.
            Assert.Equal(3, frm.lstSave.Items.Count)
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub ExitAppendsTheLogAndWritesTheReportWithVendorLinksForGlobalMACs()
        Dim strLog As String = Path.Combine(strDocuments, "WiFi scanner.txt")
        Dim strReport As String = Path.Combine(strDocuments, "WiFi_scanner.htm")
        ' Deleting the log lets the count below start from nothing.
        File.Delete(strLog)
        ' A full signal, 100%, is one character longer than the others
        SetNetworks(strHomeNet.Replace("|90|", "|100|"), strHotspot)
        ' Two runs, each ending through Exit: the log is appended on each run, and the report is
        ' rewritten.
        For intRun As Integer = 1 To 2
            Using frm As New frmMain
                frm.Show()
                frm.ExitToolStripMenuItem.PerformClick()
            End Using
        Next

        Dim strLogText As String = File.ReadAllText(strLog)
        ' Splitting on " - Start" gives one more piece than there are headers, so 2 means one
        ' header for each run.
        Assert.Equal(2, Split(strLogText, " - Start").Length - 1)
        ' The log indents each row by four spaces and pads the SSID to 26 characters, as in the
        ' list.
        Assert.Contains("    HomeNet" & Space(19) & "WPA2-Personal", strLogText)
        Dim strHTML As String = File.ReadAllText(strReport)
        ' One table shows the report was written anew, not appended.
        Assert.Single(Split(strHTML, "<table").Skip(1))
        ' A global address gets a vendor link; the hotspot's locally administered address gets a
        ' plain cell.
        Assert.Contains("<a href=""https://api.macvendors.com/00:1a:2b:3c:4d:5e"" target=""_blank"">", strHTML)
        Assert.Contains("<td>da:a1:19:5e:77:10</td>", strHTML)
    End Sub

    <Fact>
    Public Sub SearchForSavesTheTrimmedEntryAndAnEmptyOneAsNone()
        SetNetworks(strHomeNet)
        Using frm As New frmMain
            frm.Show()
            WhenOpen(Of frmFind)(Sub(f)
                                     f.txtFind.Text = "  Cafe Free WiFi "
                                     f.btnOK.PerformClick()
                                 End Sub)
            frm.FoundsearchForToolStripMenuItem.PerformClick()
            ' The entry is saved trimmed of its spaces.
            Assert.Equal("Cafe Free WiFi", Registry.GetValue(strKey & "Search", "Station", ""))
            strFound = ""
            ' A new main window reads the search back from the registry.
            Using frmNext As New frmMain
                frmNext.Show()
                Assert.Equal("Cafe Free WiFi", strFound)
                frmNext.Close()
            End Using

            WhenOpen(Of frmFind)(Sub(f)
                                     ' An entry that trims to nothing is saved as "None".
                                     f.txtFind.Text = " "
                                     f.btnOK.PerformClick()
                                 End Sub)
            frm.FoundsearchForToolStripMenuItem.PerformClick()
            Assert.Equal("None", strFound)
            Assert.Equal("None", Registry.GetValue(strKey & "Search", "Station", ""))
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub GPSPositionJoinsNewRowsAndTheReportLinksItOnTheMap()
        SetNetworks(strHomeNet)
        Using frm As New frmMain
            frm.Show()
            frm.GPSToolStripMenuItem.PerformClick()
            Dim frmGPSopen As frmGPS = Application.OpenForms.OfType(Of frmGPS)().Single()
            ' Without a fix, or with a void status, there is no position
            frmGPSopen.ReadNMEA("$GPGGA,123519,4807.038,N,01131.000,W,0,08,0.9,545.4,M,46.9,M,,*5A" & vbCrLf & "$GPRMC,123519,V,4807.0")
            frmGPSopen.ReadNMEA("38,S,01131.000,W,022.4,084.4,230394,003.1,W*6A" & vbCrLf)
            Assert.False(blnGetGPSdata)
            ' Status A with S and W gives a negative latitude and longitude.
            frmGPSopen.ReadNMEA("$GPRMC,123519,A,4807.038,S,01131.000,W,022.4,084.4,230394,003.1,W*6A" & vbCrLf)
            Assert.True(blnGetGPSdata)
            ' 4807.038 is 48 degrees and 7.038 minutes: 48 + 7.038/60 = 48.1173, negative for S.
            Assert.Equal("Latitude: -48.1173", frmGPSopen.lblLatitude.Text)

            ' A short date and time, as "15-12-26 20:00:13"
            Dim culture As Globalization.CultureInfo = Threading.Thread.CurrentThread.CurrentCulture
            ' Under fr-BE the scan time is short, and the coordinates must still use points.
            Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("fr-BE")
            SetNetworks(strCafe)
            Tick(frm.Timer1)
            Threading.Thread.CurrentThread.CurrentCulture = culture
            ' A new row ends with the latitude and longitude, joined by a space.
            Assert.EndsWith("      -48.1173 -11.516667", frm.lstNetworks.Items(0))
            frm.Close()
            ' Closing the main window also closes the GPS window, whose FormClosing clears the
            ' flag.
            Assert.False(blnGetGPSdata)
        End Using
        ' The report turns each row's position into a map link.
        Assert.Contains("<a href=""https://www.google.com/maps/place/-48.1173 -11.516667"">", File.ReadAllText(Path.Combine(strDocuments, "WiFi_scanner.htm")))
    End Sub

    <Fact>
    Public Sub WidthNormalWideSwitchesTheWindowAndListBetweenTwoWidths()
        SetNetworks(strHomeNet)
        Using frm As New frmMain
            frm.Show()
            frm.WidthNormalToolStripMenuItem.PerformClick()
            ' Each click switches widths; the list stays 66 pixels narrower than the window in
            ' both.
            Assert.Equal({1450, 1384}, {frm.Width, frm.lstNetworks.Width})
            frm.WidthNormalToolStripMenuItem.PerformClick()
            Assert.Equal({644, 578}, {frm.Width, frm.lstNetworks.Width})
            frm.Close()
        End Using
    End Sub

    <Fact>
    Public Sub AboutShowsTheProgramsNameVersionAndCompany()
        Dim strShown As String = ""
        SetNetworks(strHomeNet)
        Using frm As New frmMain
            frm.Show()
            WhenOpen(Of AboutBox1)(Sub(f)
                                       strShown = String.Join("|", f.LabelProductName.Text, f.LabelVersion.Text, f.LabelCompanyName.Text)
                                       f.OKButton.PerformClick()
                                   End Sub)
            frm.AboutToolStripMenuItem.PerformClick()
            frm.Close()
        End Using
        ' These values come from the assembly's attributes, as AboutBox1 reads them.
        Assert.Equal("WiFi Scanner|Version 1.0.0.0|Telvelia.com", strShown)
    End Sub
End Class

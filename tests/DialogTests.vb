Imports Microsoft.Win32

''' <summary>
''' The jobs of the dialogs that frmMain's menus open.
''' </summary>
Public Class DialogTests
    ''' <summary>
    ''' Each constant is one networks-file line; 02:11:22:33:44:55 has the locally administered bit
    ''' set in its first byte.
    ''' </summary>
    Private Const strLab As String = "Lab|Open|None|02:11:22:33:44:55|50|3"
    Private Const strOffice1 As String = "OfficeNet|WPA2-Enterprise|CCMP|00:0c:42:aa:bb:01|78|36"
    ''' <summary>
    ''' Two BSSIDs under one SSID, so the list has one line for each.
    ''' </summary>
    Private Const strOffice2 As String = "OfficeNet|WPA2-Enterprise|CCMP|00:0c:42:aa:bb:02|45|1"

    <Fact>
    Public Sub ShowDetailsShowsNetshsOutputAndCopiesIt()
        Dim strShown As String = ""
        Dim strCopied As String = ""
        SetNetworks(strLab)
        Using frm As New frmMain
            frm.Show()
            ' WhenOpen is set up before the menu click because the click shows the dialog modally
            ' and does not return until it closes; its timer runs the action inside that modal
            ' loop.
            WhenOpen(Of frmShowRawData)(Sub(f)
                                            strShown = f.TextBox1.Text
                                            f.btnCopy.PerformClick()
                                            ' The clipboard is read right after Copy, so it must
                                            ' already hold the whole text.
                                            strCopied = Clipboard.GetText()
                                            f.btnExit.PerformClick()
                                        End Sub)
            frm.ShowDetailsToolStripMenuItem.PerformClick()
            frm.Close()
        End Using
        ' The dialog shows netsh-style output, with a header line for each SSID and an indented
        ' line for each BSSID.
        Assert.Contains("SSID 1 : Lab" & vbCrLf & "    Network type            : Infrastructure" & vbCrLf, strShown)
        Assert.Contains("    BSSID 1                 : 02:11:22:33:44:55" & vbCrLf, strShown)
        Assert.Equal(strShown, strCopied)
    End Sub

    <Fact>
    Public Sub ShowMACAddressesListsEachBSSIDOnRefresh()
        Dim strShown As String = ""
        SetNetworks(strLab)
        Using frm As New frmMain
            frm.Show()
            ' Opening the dialog reads the list first, and lets the form close
            WhenOpen(Of frmShowMAC)(Sub(f)
                                        ' The networks change after the dialog has read them, so
                                        ' only Refresh can bring in the two OfficeNet addresses.
                                        SetNetworks(strOffice1, strOffice2)
                                        f.btnRefresh.PerformClick()
                                        strShown = f.TextBox1.Text
                                        f.btnExit.PerformClick()
                                    End Sub, Function(f) f.TextBox1.Text <> "")
            frm.ShowMACAddressesToolStripMenuItem.PerformClick()
            frm.Close()
        End Using
        Assert.Equal("00:0c:42:aa:bb:01" & vbNewLine & "00:0c:42:aa:bb:02" & vbNewLine, strShown)
    End Sub

    <Fact>
    Public Sub RetrieveMACVendorsMarksLocallyAdministeredAddressesAndGivesTheButtonsBack()
        Dim strShown As String = ""
        Dim blnEnabled As Boolean
        SetNetworks(strLab, "Phone Hotspot|WPA3-Personal|CCMP|DA:A1:19:5E:77:10|83|149")
        Using frm As New frmMain
            frm.Show()
            ' Both timers start before the click, and both find the same dialog: the first starts
            ' the vendor lookup once the list is filled, the second waits until its results show.
            WhenOpen(Of frmShowMAC)(Sub(f) f.RetrieveMACVendorsToolStripMenuItem.PerformClick(), Function(f) f.TextBox1.Text <> "")
            WhenOpen(Of frmShowMAC)(Sub(f)
                                        ' Switching to another window and back leaves the results
                                        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
                                        strShown = f.TextBox1.Text
                                        ' All four controls must be enabled again once the lookup
                                        ' has finished.
                                        blnEnabled = f.btnRefresh.Enabled And f.btnCopy.Enabled And f.btnExit.Enabled And f.VendorToolStripMenuItem.Enabled
                                        f.btnExit.PerformClick()
                                    End Sub, Function(f) f.TextBox1.Text.Contains("Locally"))
            frm.ShowMACAddressesToolStripMenuItem.PerformClick()
            frm.Close()
        End Using
        ' Both addresses have the locally administered bit set in their first byte (02 and DA), so
        ' each is marked as such.
        Assert.Equal("02:11:22:33:44:55     Locally administered" & vbNewLine & "DA:A1:19:5E:77:10     Locally administered" & vbNewLine, strShown)
        Assert.True(blnEnabled)
    End Sub

    <Fact>
    Public Sub SoundChoicesAreSavedOnCloseAndReadAtTheNextStart()
        Dim strWav As String = MakeWav(&H77)
        SetNetworks(strOffice1)
        Using frm As New frmMain
            frm.Show()
            WhenOpen(Of frmSound)(Sub(f)
                                      ' Index 4 is the entry that the assertion below expects as
                                      ' Sound1, "Question".
                                      f.lstSounds.SelectedIndex = 4
                                      f.chkSound1a.Checked = True
                                      ' The file that Find WAV file picked
                                      f.lblWaveFile.Text = strWav
                                      ' This checkbox ties Sound2 to the WAV file in lblWaveFile.
                                      f.chkSound2b.Checked = True
                                      f.ExitToolStripMenuItem.PerformClick()
                                  End Sub)
            frm.SoundToolStripMenuItem.PerformClick()
            frm.Close()
        End Using
        ' The choice is in the registry once the dialog's Exit has run.
        Assert.Equal("Question", Registry.GetValue("HKEY_CURRENT_USER\Software\Telvelia.com\Wifi Scanner\Sound", "Sound1", ""))

        ' Clearing the module values means the next frmMain can only get them back from the
        ' registry.
        strSound1 = ""
        strSound2 = ""
        Using frmNext As New frmMain
            frmNext.Show()
            Assert.Equal({"Question", strWav}, {strSound1, strSound2})
            frmNext.Close()
        End Using
    End Sub
End Class

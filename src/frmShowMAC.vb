''' <summary>
''' Lists the BSSIDs of nearby wireless networks by running netsh and cutting the value after each
''' "BSSID" label into the text box, then on request looks up the vendor of each address in turn.
''' The vendor lookup is a chain: the menu handler splits the text box into an array and starts
''' Timer1, each tick takes the next address, and either records it as locally administered or
''' navigates the browser to the MAC vendors web API, whose DocumentCompleted handler records the
''' result and re-arms the timer. Results accumulate in a string that replaces the text box only
''' after the last address. Controls stay disabled during the chain, and blnOkToExit blocks closing
''' while a page load is pending.
''' </summary>
Public Class frmShowMAC
    Dim strTheOutput As String
    Dim strProcessedLookup As String
    Dim strMACaddresses() As String
    Dim intNumberOfMACs As Integer
    ''' <summary>
    ''' Index of the address being handled; it starts at -1 because Timer1_Tick increments it before
    ''' use.
    ''' </summary>
    Dim intMACpointer As Integer
    ''' <summary>
    ''' False only while a navigation is pending; FormClosing cancels any close until
    ''' DocumentCompleted sets it back.
    ''' </summary>
    Dim blnOkToExit As Boolean

    Private Sub btnRefresh_Click(sender As Object, e As EventArgs) Handles btnRefresh.Click
        GetData()
    End Sub
    Private Sub GetData()
        Dim Ptr As Integer
        Dim Colon As Integer
        Dim objProcess As New System.Diagnostics.Process()

        Try
            objProcess.StartInfo.FileName = "netsh"
            objProcess.StartInfo.Arguments = "wlan show networks mode=bssid"
            objProcess.StartInfo.UseShellExecute = False
            objProcess.StartInfo.CreateNoWindow = True
            objProcess.StartInfo.RedirectStandardOutput = True
            objProcess.Start()
            ' Reading all output before WaitForExit keeps netsh from blocking on a full redirected
            ' pipe.
            strTheOutput = objProcess.StandardOutput.ReadToEnd()
            objProcess.WaitForExit()

            TextBox1.Text = ""
            Dim Lines() As String = Split(strTheOutput, vbNewLine)
            For Each Line In Lines
                Ptr = InStr(Line, "BSSID")
                If Ptr > 0 Then
                    ' The first colon is the label separator, since it comes before the colons
                    ' inside the address; Colon + 2 skips it and the following space, so "BSSID 1
                    ' : aa:bb:cc:dd:ee:ff" yields "aa:bb:cc:dd:ee:ff".
                    Colon = InStr(Line, ":")
                    Dim strMACaddress As String = Mid(Line, Colon + 2)
                    TextBox1.Text = TextBox1.Text & strMACaddress & vbNewLine
                End If
            Next

            ' Leaves the caret at the start with nothing selected.
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = 0
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        Finally
            objProcess.Dispose()
        End Try

    End Sub
    ''' <summary>
    ''' Load fires each time the dialog opens, so the list is re-read then, and not when the form
    ''' regains focus during a lookup or after an error box.
    ''' </summary>
    Private Sub frmShowMAC_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        blnOkToExit = True
        lblRetrieve.Text = "Retrieving vendor"
        GetData()
    End Sub
    Private Sub frmShowMAC_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' When closing is allowed, this stops the timer and resets the lookup controls, so the
        ' form is idle if it is shown again.
        If Not blnOkToExit Then
            e.Cancel = True
        Else
            Timer1.Enabled = False
            lblRetrieve.Visible = False
            WebBrowser1.Visible = False
            FileToolStripMenuItem.Enabled = True
            VendorToolStripMenuItem.Enabled = True
            btnRefresh.Enabled = True
            btnCopy.Enabled = True
            btnExit.Enabled = True
        End If
    End Sub
    Private Sub btnCopy_Click(sender As Object, e As EventArgs) Handles btnCopy.Click
        ' Clipboard.SetText throws on an empty string, so an empty box is skipped.
        If TextBox1.Text = "" Then Exit Sub

        Clipboard.Clear()
        Clipboard.SetText(TextBox1.Text)
    End Sub

    Private Sub btnExit_Click(sender As Object, e As EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub RetrieveMACVendorsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RetrieveMACVendorsToolStripMenuItem.Click
        If TextBox1.Text = "" Then Exit Sub
        lblRetrieve.Text = "Retrieving vendor"
        FileToolStripMenuItem.Enabled = False
        VendorToolStripMenuItem.Enabled = False
        btnRefresh.Enabled = False
        btnCopy.Enabled = False
        btnExit.Enabled = False

        strProcessedLookup = ""
        ' TrimEnd drops the final line break, so Split gives no empty last element to look up.
        strMACaddresses = Split(TextBox1.Text.TrimEnd(), vbNewLine)
        intMACpointer = -1
        intNumberOfMACs = strMACaddresses.Length
        ' Line breaks at the end are trimmed, so three addresses give 3 elements, and 3 - 1 = 2,
        ' the index of the last address rather than a count.
        intNumberOfMACs -= 1
        lblRetrieve.Visible = True
        WebBrowser1.Visible = True
        ' Each tick handles one address; the timer interval spaces out the requests.
        Timer1.Enabled = True
    End Sub

    Private Sub WebBrowser1_DocumentCompleted(sender As Object, e As WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        Dim Ptr As Integer
        Dim intResult As Integer
        Dim strMessage As String

        ' The pending page has arrived, so the form may close again.
        blnOkToExit = True

        Dim theText As String = WebBrowser1.Document.Body.InnerText
        intResult = 1
        strMessage = ""

        ' Check for error
        Ptr = InStr(theText, "404")
        If Ptr > 0 Then
            intResult = 2
            strMessage = "not found"
        End If
        Ptr = InStr(theText, "Navigation to the webpage was canceled")
        If Ptr > 0 Then
            intResult = 3
            strMessage = "unable to lookup"
        End If
        Ptr = InStr(theText, "This page can’t be displayed")
        If Ptr > 0 Then
            intResult = 4
            strMessage = "unable to lookup"
        End If
        If intResult = 1 Then
            ' On success the whole page text is taken as the vendor name, after five spaces.
            strProcessedLookup = strProcessedLookup & strMACaddresses(intMACpointer) & "     " & theText & vbNewLine
        Else
            strProcessedLookup = strProcessedLookup & strMACaddresses(intMACpointer) & "     " & strMessage & vbNewLine
        End If
        ' The next lookup is started by the timer rather than here, keeping one request in flight
        ' at a time.
        If intMACpointer < intNumberOfMACs Then
            Timer1.Enabled = True
        Else
            lblRetrieve.Visible = False
            WebBrowser1.Visible = False
            TextBox1.Text = strProcessedLookup
            FileToolStripMenuItem.Enabled = True
            VendorToolStripMenuItem.Enabled = True
            btnRefresh.Enabled = True
            btnCopy.Enabled = True
            btnExit.Enabled = True
        End If
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Disabled so no tick fires while this address is in progress; whichever branch finishes
        ' it re-enables the timer if addresses remain.
        Timer1.Enabled = False
        intMACpointer += 1
        If intMACpointer > intNumberOfMACs Then
            lblRetrieve.Visible = False
        Else
            ' The second character is the low nibble of the first octet; 2, 3, 6, 7, A, B, E and F
            ' have bit 0x02 set, the locally administered bit, so "02:11:..." is recorded without
            ' a web request.
            Select Case UCase(Mid$(strMACaddresses(intMACpointer), 2, 1))
                Case "2", "3", "6", "7", "A", "B", "E", "F"
                    strProcessedLookup = strProcessedLookup & strMACaddresses(intMACpointer) & "     " & "Locally administered" & vbNewLine
                    ' No page load follows this branch, so the end-of-list handling from
                    ' DocumentCompleted is repeated here.
                    If intMACpointer < intNumberOfMACs Then
                        Timer1.Enabled = True
                    Else
                        lblRetrieve.Visible = False
                        WebBrowser1.Visible = False
                        TextBox1.Text = strProcessedLookup
                        FileToolStripMenuItem.Enabled = True
                        VendorToolStripMenuItem.Enabled = True
                        btnRefresh.Enabled = True
                        btnCopy.Enabled = True
                        btnExit.Enabled = True
                    End If
                Case Else
                    ' Shows a 1-based count; Str$ puts a space before a positive number, giving
                    ' "Retrieving vendor 1".
                    lblRetrieve.Text = "Retrieving vendor" & Str$(intMACpointer + 1)
                    blnOkToExit = False
                    WebBrowser1.Navigate("https://api.macvendors.com/" & strMACaddresses(intMACpointer))
            End Select
        End If
    End Sub
End Class

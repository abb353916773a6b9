''' <summary>
''' Runs netsh to list nearby wireless networks with their BSSIDs and shows the raw text in a text
''' box, both on load and on each refresh. strTheOutput keeps the last captured text, and the copy
''' button puts that text on the clipboard.
''' </summary>
Public Class frmShowRawData
    Private strTheOutput As String

    Private Sub btnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles btnRefresh.Click
        GetData()
    End Sub

    Private Sub GetData()
        Dim Proc As Process = New Process()

        Try
            Proc.StartInfo.FileName = "netsh"
            Proc.StartInfo.Arguments = "wlan show networks mode=bssid"
            Proc.StartInfo.UseShellExecute = False
            Proc.StartInfo.CreateNoWindow = True
            Proc.StartInfo.RedirectStandardOutput = True            ' If you leave this out, the output won't display
            Proc.Start()

            strTheOutput = Proc.StandardOutput.ReadToEnd    ' This gets all of the output in one shot
            ' Waits only after ReadToEnd, because waiting first could stall if netsh fills the
            ' redirected output pipe before it exits.
            Proc.WaitForExit()

            TextBox1.Text = strTheOutput
            TextBox1.SelectionStart = 0
            TextBox1.SelectionLength = 0

        Catch ex As Exception
            ' A failed run leaves strTheOutput holding the previous output.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error")
        Finally
            Proc.Dispose()
        End Try
    End Sub

    Private Sub frmShowRawData_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        GetData()
    End Sub

    Private Sub btnCopy_Click(sender As System.Object, e As System.EventArgs) Handles btnCopy.Click
        ' In VB, Nothing compares equal to "", so the clipboard is only cleared when there is
        ' output to replace it.
        If strTheOutput <> "" Then
            Clipboard.Clear()
            Clipboard.SetText(strTheOutput)
        End If
    End Sub

    Private Sub btnExit_Click(sender As System.Object, e As System.EventArgs) Handles btnExit.Click
        Me.Close()
    End Sub
End Class

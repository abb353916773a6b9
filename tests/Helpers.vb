Imports System.IO
Imports System.Reflection

' Tests share the program's module state, the registry and the Documents folder, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests hand the program: the networks the netsh stand-in reports (stubs/ is on PATH, see
''' README), WAV files whose samples mark each alert, and an ALSA output that records what is played.
''' The test host's HOME, a temporary folder, holds the program's registry and Documents files.
''' </summary>
Module Helpers
    Friend ReadOnly strFolder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Friend ReadOnly strDocuments As String = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
    Private ReadOnly strPlayed As String = Path.Combine(strFolder, "played.raw")
    Private ReadOnly strNetworks As String = Path.Combine(strFolder, "networks.txt")

    Sub New()
        Environment.SetEnvironmentVariable("WIFI_NETWORKS", strNetworks)
        File.WriteAllText(Path.Combine(strFolder, "asound.conf"), "pcm.!default { type file; slave.pcm { type null }; file ""|cat >>" & strPlayed & """; format raw; truncate false }")
        Environment.SetEnvironmentVariable("ALSA_CONFIG_PATH", Path.Combine(strFolder, "asound.conf"))
    End Sub

    ' --- One BSSID a line: "SSID|Authentication|Encryption|BSSID|Signal|Channel"; none at all: no wireless interface
    Friend Sub SetNetworks(ParamArray arrLine() As String)
        If arrLine.Length = 0 Then
            File.Delete(strNetworks)
        Else
            File.WriteAllLines(strNetworks, arrLine.Select(Function(s) s.Replace("|", vbTab)))
        End If
    End Sub

    ' --- Raises a timer's Tick as the message loop would
    Friend Sub Tick(ByVal tmr As Timer)
        GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(tmr, {EventArgs.Empty})
    End Sub

    ' --- Runs the action inside the message loop of a modal dialog, once a form of type T is open and ready
    Friend Sub WhenOpen(Of T As Form)(ByVal action As Action(Of T), Optional ByVal ready As Func(Of T, Boolean) = Nothing)
        Dim tmr As New Timer With {.Interval = 100}
        AddHandler tmr.Tick, Sub()
                                 Dim frm As T = Application.OpenForms.OfType(Of T)().FirstOrDefault()
                                 If frm Is Nothing OrElse (ready IsNot Nothing AndAlso Not ready(frm)) Then Exit Sub
                                 tmr.Dispose()
                                 action(frm)
                             End Sub
        tmr.Start()
    End Sub

    ' --- A WAV file whose 8-bit samples all hold one value, so the recording shows that it was played. ALSA
    '     holds back the last 4000 bytes of each sound until the player is closed, so it is longer than that.
    Friend Function MakeWav(ByVal bytMark As Byte) As String
        Dim strFile As String = Path.Combine(strFolder, "mark" & Hex(bytMark) & ".wav")
        Using writer As New BinaryWriter(File.Create(strFile))
            writer.Write("RIFF".ToCharArray()) : writer.Write(36 + 12000) : writer.Write("WAVEfmt ".ToCharArray())
            writer.Write(16) : writer.Write(CShort(1)) : writer.Write(CShort(1)) : writer.Write(8000) : writer.Write(8000)
            writer.Write(CShort(1)) : writer.Write(CShort(8)) : writer.Write("data".ToCharArray()) : writer.Write(12000)
            writer.Write(Enumerable.Repeat(bytMark, 12000).ToArray())
        End Using
        Return strFile
    End Function

    ' --- Which of these marks the recording holds, once the players have had time to write
    Friend Function MarksPlayed(ParamArray arrMark() As Byte) As String
        Threading.Thread.Sleep(1000)
        Dim strData As String = If(File.Exists(strPlayed), New String(File.ReadAllBytes(strPlayed).Select(Function(b) ChrW(b)).ToArray()), "")
        Return String.Join(" ", arrMark.Where(Function(b) strData.Contains(New String(ChrW(b), 64))).Select(Function(b) Hex(b)))
    End Function
End Module

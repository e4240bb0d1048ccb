Imports NAudio.Wave

''' <summary>The KEY tab's PC voice keyer on the stand-in sound devices and the stand-in radio.</summary>
<Collection("Program")>
Public Class KeyerTests
    Implements IDisposable
    ' What each stand-in playback device played, one WAV per opening (read by the native stand-in at open).
    Private ReadOnly OutDir As String = Path.Combine(Path.GetTempPath(), "keyer-out-" & Process.GetCurrentProcess().Id)
    Private ReadOnly KeyerDir As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "ftdxCATkeyer")

    ' The radio on, detected, PTT by CAT MX1; the stand-in line in plays a 440 Hz tone.
    Private Sub StartKeyer()
        Environment.SetEnvironmentVariable("STANDIN_SOUND_IN", "tone:440")
        Environment.SetEnvironmentVariable("STANDIN_SOUND_OUT_DIR", OutDir)
        If Directory.Exists(OutDir) Then Directory.Delete(OutDir, True)
        Directory.CreateDirectory(OutDir)
        Devices.StartRadio()
        StartOnKeyTab("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf)
        Program.Connect()
        UI(Sub() Form.CmbPortPTT.SelectedItem = "CAT>MX1")
        UI(Sub() Form.cmbTxOut.SelectedItem = "Stand-in TX Line Out")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Environment.SetEnvironmentVariable("STANDIN_SOUND_OUT_DIR", Nothing)
        If Directory.Exists(OutDir) Then Directory.Delete(OutDir, True)
    End Sub

    ' Starts the program and shows the KEY tab, as a user does before pressing its buttons.
    Private Sub StartOnKeyTab(fileini As String)
        Program.Start(fileini)
        UI(Sub() CType(Form.TabPage13.Parent, TabControl).SelectedTab = Form.TabPage13)
    End Sub

    ' Presses REC, waits, presses STOP; returns the seconds between the two presses.
    Private Function Record(ms As Integer) As Double
        UI(Sub() Form.btnRec.PerformClick())
        Dim sw = Stopwatch.StartNew()
        Pause(ms)
        UI(Sub() Form.btnRec.PerformClick())
        Return sw.Elapsed.TotalSeconds
    End Function

    ' Waits for one TX session: PTT keyed by MX1, then the TX output opened, then PTT released.
    Private Function PlayedOnTx(start As Action) As WaveFileReader
        Dim before = Directory.GetFiles(OutDir, "*TX Line Out.wav").Length
        UI(start)
        WaitFor(Function() Devices.RadioState("MX") = "1", 5)
        WaitFor(Function() Devices.RadioState("MX") = "0" AndAlso Not CBool(Field("isPlayingTx")), 15)
        Dim tx = Directory.GetFiles(OutDir, "*TX Line Out.wav").OrderBy(Function(f) f).ToArray()
        Assert.Equal(before + 1, tx.Length)
        Return New WaveFileReader(New MemoryStream(File.ReadAllBytes(tx.Last())))
    End Function

    ' The left channel's zero crossings per second / 2, from its first to its last loud sample.
    Private Shared Function ToneHz(r As WaveFileReader) As Double
        Dim pcm(CInt(r.Length) - 1) As Byte
        r.Position = 0
        r.Read(pcm, 0, pcm.Length)
        Dim s = Enumerable.Range(0, pcm.Length \ 4).Select(Function(i) BitConverter.ToInt16(pcm, i * 4)).ToArray()
        Dim first = Array.FindIndex(s, Function(v) Math.Abs(CInt(v)) > 8000), last = Array.FindLastIndex(s, Function(v) Math.Abs(CInt(v)) > 8000)
        If last <= first Then Return 0
        Dim crossings = Enumerable.Range(first + 1, last - first).Count(Function(i) (s(i - 1) < 0) <> (s(i) < 0))
        Return crossings / 2 / ((last - first) / r.WaveFormat.SampleRate)
    End Function

    <Fact>
    Public Sub RecordsForTheTimeRecordedAndPlaysItToTxWithPttKeyed()
        StartKeyer()
        Dim seconds = Record(1500)
        Assert.Equal("F1 REC", UI(Function() Form.btnRec.Text))
        Dim recorded = CType(Field("recordedBytes"), Byte())
        Assert.True(recorded IsNot Nothing, "no recording; messages: " & String.Join(" | ", Messages))
        Dim rec As New WaveFileReader(New MemoryStream(recorded))
        Assert.Equal(New WaveFormat(48000, 16, 2), rec.WaveFormat)
        Assert.InRange(rec.TotalTime.TotalSeconds, seconds - 0.3, seconds + 0.05)

        Dim tx = PlayedOnTx(Sub() Form.btnPlayTx.PerformClick())
        Assert.Equal("F3 PLAY TX", UI(Function() Form.btnPlayTx.Text))
        ' The TX output played the recording from its first sample on (the last buffer is padded).
        Dim pcm(CInt(rec.Length) - 1) As Byte, played(CInt(rec.Length) - 1) As Byte
        rec.Read(pcm, 0, pcm.Length)
        tx.Read(played, 0, played.Length)
        Assert.Equal(pcm, played)
        Assert.InRange(ToneHz(tx), 420, 460)
    End Sub

    <Fact>
    Public Sub SavesAnMp3ThatItsFKeyPlaysToTx()
        StartKeyer()
        Record(1000)
        UI(Sub() Form.chkMp3.Checked = True)
        File.Delete(Path.Combine(KeyerDir, "KeyF1.mp3"))
        ' The file name is asked by VB's InputBox, a modal form: a timer on the UI thread answers it.
        UI(Sub()
               Dim t As New Windows.Forms.Timer With {.Interval = 100}
               AddHandler t.Tick, Sub()
                                      Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Text = "SAVE RECORDING")
                                      If box Is Nothing Then Return
                                      t.Stop()
                                      box.Controls.OfType(Of TextBox).Single().Text = "KeyF1"
                                      CType(box.AcceptButton, Button).PerformClick()
                                  End Sub
               t.Start()
           End Sub)
        UI(Sub() Form.btnSave.PerformClick())
        Dim mp3 = Path.Combine(KeyerDir, "KeyF1.mp3")
        Assert.True(Seen("Recording saved successfully as .MP3:"), String.Join(" | ", Messages))
        Dim head = File.ReadAllBytes(mp3)
        Assert.True(head(0) = &HFF AndAlso (head(1) And &HE0) = &HE0, "no MPEG frame at the start of " & mp3)

        Dim tx = PlayedOnTx(Sub() Form.BtKeyF1.PerformClick())
        Assert.InRange(tx.TotalTime.TotalSeconds, 0.8, 1.5)
        Assert.InRange(ToneHz(tx), 420, 460)
    End Sub

    <Fact>
    Public Sub RecWithoutAnInputDeviceAsksForOne()
        StartOnKeyTab("")
        UI(Sub() Form.cmbInputRx.Items.Clear())
        UI(Sub() Form.btnRec.PerformClick())
        Assert.True(Seen("Select an INPUT audio device first!"))
        Assert.False(CBool(Field("isRecording")))
        Assert.Equal("F1 REC", UI(Function() Form.btnRec.Text))
    End Sub
End Class

Imports System.Reflection

' The radio's replies (CatParseCommand) through FrmCAT as the program starts it, against the stand-in
' radio: model, VFOs, modes, meters, FLD tab, CW memories, EXT1 feed, PTT by CAT and by RTS.
<Collection("Program"), Trait("Start", "Shared")>
Public Class CatTests
    ''' <summary>
    ''' Both paths extend Devices.RadioEnd. StartOn pairs each one with the program's EXT1 or PTT
    ''' port, and the EXT1 test opens Ext1End to read what the program sends there.
    ''' </summary>
    Private Shared ReadOnly Ext1End As String = Devices.RadioEnd & "-ext1"
    Private Shared ReadOnly PttEnd As String = Devices.RadioEnd & "-ptt"

    Private Shared Function Ini() As String
        ' COM1 gets the CAT port and COM2 the EXT1 port. SWR and SWRpwr are set True, and the SWR
        ' alarm test depends on them for its power cut to 005.
        Return "[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "[COM2-SPE]" & vbCrLf & "COM2=" & Devices.Ext1Port & vbCrLf &
               "[SWR-alarm]" & vbCrLf & "SWR=True" & vbCrLf & "[SWR-power]" & vbCrLf & "SWRpwr=True" & vbCrLf
    End Function

    ' Radio, EXT1 and PTT pairs, the program on them, ON pressed and the model detected; kept for the next tests.
    Private Shared Sub StartOn()
        ' The pairs are made before StartConnected, so the ports the INI names already exist when
        ' the program is started on it.
        Devices.Pair(Devices.Ext1Port, Ext1End)
        Devices.Pair(Devices.PttPort, PttEnd)
        StartConnected(Ini())
    End Sub

    Private Shared Sub Parse(ParamArray replies As String())
        CallPrivate("CatParseCommand", New List(Of String)(replies))
    End Sub

    ' "A: 14.074.000" for 014074000 Hz.
    Private Shared Function Qrg(vfo As String, hz As Long) As String
        ' Worked example: 14074000 formats as "14,074,000" in the invariant culture and becomes
        ' "14.074.000". Because the value is a Long, the leading zero of the radio's 014074000 is
        ' dropped.
        Return vfo & ": " & hz.ToString("#,##0", Globalization.CultureInfo.InvariantCulture).Replace(","c, "."c)
    End Function

    <Fact>
    Public Sub OnDetectsTheModelAndShowsBothVfosModesAndMovingMeters()
        StartOn()
        Assert.Equal("FTDX101D", UI(Function() Form.IDrtx))
        WaitFor(Function() UI(Function() Form.LblQrgA.Text) = Qrg("A", CLng(Devices.RadioState("FA"))) AndAlso
                           UI(Function() Form.LblQrgB.Text) = Qrg("B", CLng(Devices.RadioState("FB"))) AndAlso
                           UI(Function() Form.LblPO.Text) = "0 W", 5)
        Assert.Equal("LSB", UI(Function() Form.LblModeSub.Text))
        Dim s1 = UI(Function() Form.LblS1.Text), s2 = UI(Function() Form.LblS2.Text)
        ' Accepts readings such as "S 5.3" or "S9+20".
        Assert.Matches("^S( \d\.\d|9\+\d+)$", s1)
        Assert.InRange(UI(Function() Form.PBs1.Value), 1, 100)
        WaitFor(Function() UI(Function() Form.LblS1.Text) <> s1 AndAlso UI(Function() Form.LblS2.Text) <> s2, 5)
    End Sub

    <Fact>
    Public Sub DigitAndModeButtonsSetTheRadioAndTheLabelsFollow()
        StartOn()
        ' RadioState holds the frequency as nine digits. CLng turns "014074000" into 14074000 so
        ' it can be compared after the 1000 Hz step.
        Dim fa = CLng(Devices.RadioState("FA"))
        Press(Form.Button114)                                   ' +1 kHz on VFO A
        WaitFor(Function() CLng(Devices.RadioState("FA")) = fa + 1000 AndAlso UI(Function() Form.LblQrgA.Text) = Qrg("A", fa + 1000), 5)
        Press(Form.Button117)                                   ' -1 kHz
        WaitFor(Function() CLng(Devices.RadioState("FA")) = fa AndAlso UI(Function() Form.LblQrgA.Text) = Qrg("A", fa), 5)
        Press(Form.Button18)                                    ' main CW-U
        WaitFor(Function() Devices.RadioState("MD0") = "3" AndAlso UI(Function() Form.LblModeMain.Text) = "CW-U", 5)
        Press(Form.Button19)                                    ' main USB
        WaitFor(Function() Devices.RadioState("MD0") = "2" AndAlso UI(Function() Form.LblModeMain.Text) = "USB", 5)
    End Sub

    <Fact>
    Public Sub FldTabShowsTheReplyToEachBoxsCommand()
        StartOn()
        UI(Sub()
               Form.TabControl1.SelectedTab = Form.TabPage1
               Form.TxtCat22.Text = "OI"                        ' the user's own command in place of MC (not polled)
           End Sub)
        ' Controls.Find also searches child controls and takes the first match by name, e.g.
        ' "TxtCatResult1".
        Dim box = Function(n As String, i As Integer) CType(Form.Controls.Find(n & i, True)(0), TextBox)
        ' The wait ends only once each of the 28 result boxes starts with its own command text, so
        ' every command, OI in box 22 included, has had a reply.
        WaitFor(Function() UI(Function() Enumerable.Range(1, 28).All(Function(i) box("TxtCatResult", i).Text.StartsWith(box("TxtCat", i).Text))), 10)
        Assert.Equal("FA" & Devices.RadioState("FA") & ";", UI(Function() box("TxtCatResult", 1).Text))
        Assert.Equal("ID0681;", UI(Function() box("TxtCatResult", 19).Text))
    End Sub

    <Fact>
    Public Sub CwMemorySavedOnTheRadioReadsBack()
        StartOn()
        Press(Form.Button172)                                   ' CW tab, RE-LOAD
        Pause(300)
        UI(Sub() Form.TxtKM1.Text = "CQ DE TEST K")
        Press(Form.Label233)                                    ' SAVE 1
        WaitFor(Function() Devices.RadioState("KM1") = "CQ DE TEST K", 5)
        UI(Sub() Form.TxtKM1.Text = "")
        Press(Form.Button172)
        ' The box was cleared first, so this text can only come back from the radio's reply to
        ' RE-LOAD.
        WaitFor(Function() UI(Function() Form.TxtKM1.Text) = "CQ DE TEST K", 5)
    End Sub

    <Fact>
    Public Sub Ext1GetsTheNewFrequencyWhenItChanges()
        StartOn()
        Dim got As New Text.StringBuilder
        Using ext As New FileStream(Ext1End, FileMode.Open, FileAccess.Read, FileShare.ReadWrite, 1)
            ' This is a background thread, so it does not keep the test process alive. It ends
            ' when Read returns 0 or throws, as when End Using disposes ext, and it appends under
            ' a lock on got.
            Dim reader As New Thread(Sub()
                                         Dim b(255) As Byte
                                         Try
                                             Do
                                                 Dim n = ext.Read(b, 0, b.Length)
                                                 If n <= 0 Then Exit Do
                                                 SyncLock got : got.Append(Text.Encoding.ASCII.GetString(b, 0, n)) : End SyncLock
                                             Loop
                                         Catch
                                         End Try
                                     End Sub) With {.IsBackground = True}
            reader.Start()
            Press(Form.Button6)                                 ' EXT1 OPEN COM
            Assert.Equal("COM OPEN", UI(Function() Form.Button6.Text))
            Dim fa = CLng(Devices.RadioState("FA"))
            Press(Form.Button114)                               ' +1 kHz, then back
            ' Each frame carries the frequency in nine digits, e.g. 14075000 arrives as
            ' "FA014075000;".
            WaitFor(Function() got.ToString().Contains("FA" & (fa + 1000).ToString("000000000") & ";"), 5)
            Press(Form.Button117)
            ' EndsWith requires the last frame sent to carry the restored frequency.
            WaitFor(Function() got.ToString().EndsWith("FA" & fa.ToString("000000000") & ";"), 5)
            Press(Form.Button6)
            ' Once the port is closed, every byte received must belong to a nine-digit FA frame,
            ' so any other text sent on EXT1 fails the test.
            Assert.Matches("^(FA\d{9};)+$", got.ToString())
        End Using
    End Sub

    <Fact>
    Public Sub PttByCatKeysTheRadioAndTheMetersShowTransmit()
        StartOn()
        UI(Sub() Form.CmbPortPTT.SelectedItem = "CAT>MX1")
        ' The reply to a TX;MX; poll sent just before a press can undo the caption until Timer2's next full poll.
        Dim poll = UI(Function() Form.Timer2.Interval) \ 1000 + 2
        Try
            Press(Form.Button72)
            WaitFor(Function() Devices.RadioState("MX") = "1", 5)
            WaitFor(Function() UI(Function() Form.LblPO.Text) <> "0 W" AndAlso UI(Function() Form.LblS1.Text) = "S 0.0" AndAlso
                               UI(Function() Form.Button72.Text) = "TX", poll)
            Press(Form.Button72)
            WaitFor(Function() Devices.RadioState("MX") = "0" AndAlso UI(Function() Form.Button72.Text) = "RX", poll)
        Finally
            If Devices.RadioState("MX") <> "0" Then CallPrivate("SafeWrite", "MX0;MX;")   ' the next tests need it unkeyed
        End Try
    End Sub

    ' Needs PTY_MODEM_LOG (tests/run.sh): the modem-line stand-in logs each DTR/RTS change of a pty.
    <Fact>
    Public Sub PttByRtsRaisesRtsOnThePttPort()
        StartOn()
        ' readlink -f resolves the PttPort link to its pts device, which is the name the modem log
        ' uses for the port.
        Dim link = Process.Start(New ProcessStartInfo("readlink", "-f " & Devices.PttPort) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim pts = link.StandardOutput.ReadToEnd().Trim()
        ' Takes the latest log line for that device, so each assert sees the state left by the
        ' last DTR or RTS change.
        Dim lastLine = Function() File.ReadAllLines(Environment.GetEnvironmentVariable("PTY_MODEM_LOG")).Last(Function(l) l.StartsWith(pts & " "))
        UI(Sub() Form.CmbPortPTT.SelectedItem = Devices.PttPort)
        Assert.True(Seen("CHECK RTS or DTR"))
        Press(Form.RadioButtonRtsPTT)
        Press(Form.Button72)
        Assert.True(UI(Function() Form.SerialPort4.RtsEnable))
        Assert.Equal(pts & " DTR=0 RTS=1", lastLine())
        ' MX must stay "0": with RTS selected, the press keys through the modem line and not
        ' through CAT.
        Assert.Equal("0", Devices.RadioState("MX"))
        UI(Sub() Form.CmbPortPTT.SelectedItem = "CAT>MX1")      ' back to CAT: the PTT port closes with RTS low
        Assert.Equal(pts & " DTR=0 RTS=0", lastLine())
    End Sub

    ' Rules of the parser on replies the stand-in does not give: each group runs in one UI call, between polls.
    <Fact>
    Public Sub MalformedRepliesAreSkippedAndAnUnknownModelIsNamedByItsId()
        StartOn()
        ' The joined text covers both VFO labels, the main mode, LblDMP and the FreqA field, so a
        ' malformed reply that reaches any of them changes the result.
        Dim shown = Function() String.Join("|", Form.LblQrgA.Text, Form.LblQrgB.Text, Form.LblModeMain.Text, Form.LblDMP.Text, Field("FreqA"))
        Assert.True(UI(Function()
                           Dim before = shown()
                           ' Each reply is malformed: a letter inside the frequency, a missing or
                           ' short value, a non-digit mode or meter number, or a meter with no
                           ' reading.
                           Parse("FA01407X000;", "FA;", "FB12;", "MD0;", "MD0Z;", "ID06;", "RMX;", "RM1;")
                           Return shown() = before
                       End Function))
        ' "?;" counts in Label271; an unknown ID names the model by its code (so ON detects it) until a known one comes.
        Assert.Equal({"True", "ID0999", "ID0999", "FTDX101D"}, UI(Function()
                                                                     Dim q = CInt(Form.Label271.Text)
                                                                     Parse("?;", "ID0999;")
                                                                     ' Label271 counts modulo 100, so with q = 99 one
                                                                     ' "?;" is expected to bring it to 0.
                                                                     Dim r = {CStr(CInt(Form.Label271.Text) = (q + 1) Mod 100), Form.LblDMP.Text, Form.IDrtx}
                                                                     ' ID0681 brings the model back to FTDX101D, so the
                                                                     ' tests that follow see the known model.
                                                                     Parse("ID0681;")
                                                                     Return r.Concat({Form.IDrtx}).ToArray()
                                                                 End Function))
    End Sub

    <Fact>
    Public Sub HighSwrOnTwoReadingsRaisesTheAlarmAndCutsThePower()
        StartOn()
        Assert.Equal({False, True}, UI(Function()
                                           Parse("RM6200000;")
                                           Dim one = Form.Button76.Visible
                                           Parse("RM6200000;")
                                           Return {one, Form.Button76.Visible}
                                       End Function))
        Assert.Equal("HI-SWR!", UI(Function() Form.Label13.Text))
        WaitFor(Function() Devices.RadioState("PC") = "005", 5)     ' CbSWRpwr: power to its minimum
        Press(Form.Button76)
        ' Pressing Button76 clears the alarm, and Label13 goes back to its power caption.
        Assert.Equal("RF Power:", UI(Function() Form.Label13.Text))
    End Sub
End Class

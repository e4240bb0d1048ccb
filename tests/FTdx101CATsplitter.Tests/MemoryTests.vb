Imports System.Drawing
Imports System.Reflection
Imports System.Text.RegularExpressions

' The CAT monitor and the memories (RTTY/PSK texts, radio keyer, audio presets,
' repeater channel) against the stand-in FTDX101D, CAT ON; trial allows keyer 1 and CH1 only.
<Collection("Program"), Trait("Start", "Shared")>
Public Class MemoryTests
    ''' <summary>
    ''' Raises the protected OnMouseDown through reflection with one click at (5,5), so the
    ''' control's MouseDown handlers run for the given button without a real mouse. ShowTabOf runs
    ''' first with the same control.
    ''' </summary>
    Private Shared Sub MouseDown(c As Control, b As MouseButtons)
        ShowTabOf(c)
        UI(Sub() GetType(Control).GetMethod("OnMouseDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(b, 1, 5, 5, 0)}))
    End Sub

    ' The non-empty lines of the CAT monitor.
    Private Shared Function Monitor() As String()
        ' Splitting on both CR and LF with RemoveEmptyEntries works with either line ending and
        ' drops blank lines. TrimEnd lets a line with no text after the arrow compare as exactly
        ' "EM02 =>".
        Return UI(Function() Form.RichTextBox1.Text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(Function(l) l.TrimEnd()).ToArray())
    End Function

    ' The KEY=VALUE lines of a section of a file in the config folder.
    Private Shared Function IniSection(file As String, section As String) As String()
        ' The group takes everything after the "[section]" header up to the next "[". With no such
        ' section the match fails, Groups(1).Value is empty and the result is an empty array.
        Dim m = Regex.Match(IO.File.ReadAllText(Path.Combine(CfgDir, file)), "\[" & section & "\]\r?\n([^\[]*)")
        Return m.Groups(1).Value.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ''' <summary>
    ''' With the command box set to "FA" and ALL CAT off, only FA replies may appear. After ALL CAT,
    ''' FB and RM1 replies show up as well.
    ''' </summary>
    <Fact>
    Public Sub CatMonitorShowsTheFilteredRepliesOrAllWithAllCat()
        StartConnected()
        UI(Sub()
               Form.CbScrollCMD.Checked = False
               Form.TxtCAT.Text = "FA"
           End Sub)
        ' Clearing after the filter is set means Assert.All only sees lines written under that
        ' filter.
        Press(Form.Button146)                                   ' CMD tab, CLR of the monitor
        WaitFor(Function() Monitor().Contains("FA" & Devices.RadioState("FA") & ";"), 10)
        Assert.All(Monitor(), Sub(l) Assert.StartsWith("FA", l))
        Press(Form.CbScrollCMD)                                 ' ALL CAT
        WaitFor(Function() Monitor().Contains("FB" & Devices.RadioState("FB") & ";") AndAlso Monitor().Any(Function(l) l.StartsWith("RM1")), 10)
    End Sub

    <Fact>
    Public Sub RttyAndPskMemoriesListTheRadiosTexts()
        StartConnected()
        ' The four EM set commands go out in one SafeWrite. The wait is on EM15, the last of them
        ' in the string.
        CallPrivate("SafeWrite", "EM01CQ RTTY DE TEST;EM05TU 73;EM11CQ PSK DE TEST;EM15PSK 73;")   ' the radio's texts, set by CAT
        WaitFor(Function() Devices.RadioState("EM15") = "PSK 73", 5)
        Dim listed = Function() Monitor().Where(Function(l) l.StartsWith("EM") AndAlso l.Contains(" =>")).ToArray()
        Press(Form.Button25)                                    ' RTTY MEM
        ' A list counts as finished only when five EM lines are shown and Timer7 is off, so the
        ' header and order checks below see the full list.
        WaitFor(Function() listed().Length = 5 AndAlso Not UI(Function() Form.Timer7.Enabled), 15)
        Assert.Equal("RTTY MEMORY KEYER:", Monitor()(0))
        ' EM02 to EM04 were never set, so their lines end at "=>" once the trailing space is
        ' trimmed.
        Assert.Equal({"EM01 => CQ RTTY DE TEST", "EM02 =>", "EM03 =>", "EM04 =>", "EM05 => TU 73"}, listed())
        Press(Form.Button46)                                    ' PSK MEM
        WaitFor(Function() listed().Length = 5 AndAlso Not UI(Function() Form.Timer7.Enabled), 15)
        Assert.Equal("PSK MEMORY KEYER", Monitor()(0))
        Assert.Equal({"EM11 => CQ PSK DE TEST", "EM12 =>", "EM13 =>", "EM14 =>", "EM15 => PSK 73"}, listed())
        Assert.True(UI(Function() Form.Timer1.Enabled))          ' polling again
    End Sub

    ''' <summary>
    ''' Per the button comments, Button135 plays memory 1 by the main mode: in USB the radio's PB0
    ''' goes to 1 (PB01), in CW-U KY goes to 6.
    ''' </summary>
    <Fact>
    Public Sub KeyerMemoryOnePlaysByModeAndRepeatsUntilStopped()
        StartConnected()
        Press(Form.Button19)                                    ' main USB: voice memory PB01
        WaitFor(Function() UI(Function() Form.LblModeMain.Text) = "USB", 5)
        Press(Form.Button135)
        WaitFor(Function() Devices.RadioState("PB0") = "1", 5)
        Press(Form.Button140)                                   ' C: stop
        WaitFor(Function() Devices.RadioState("PB0") = "0", 5)
        Press(Form.Button18)                                    ' main CW-U: keyer memory KY6
        WaitFor(Function() UI(Function() Form.LblModeMain.Text) = "CW-U", 5)
        Press(Form.Button135)
        WaitFor(Function() Devices.RadioState("KY") = "6", 5)
        ' Repeat memory 1 every second: a later tick, after the change to USB, plays PB01.
        UI(Sub()
               Form.CmbKeyer.Text = "1"
               Form.TxtRPTsec.Text = "1"
           End Sub)
        ' Repeat is switched on while still in CW-U. The mode change to USB comes after it, so
        ' only a later tick can set PB0 to 1.
        Press(Form.ChkRPT)
        Press(Form.Button19)
        WaitFor(Function() Devices.RadioState("PB0") = "1" AndAlso UI(Function() Form.LblModeMain.Text) = "USB", 5)
        Press(Form.ChkRPT)                                      ' off: PB00, no more repeats
        WaitFor(Function() Devices.RadioState("PB0") = "0", 5)
        ' The pause is longer than the 1 s repeat interval, so a repeat still running would set
        ' PB0 back to 1 before the final check.
        Pause(1500)
        Assert.Equal("0", Devices.RadioState("PB0"))
    End Sub

    <Fact>
    Public Sub AudioPresetRightClickSavesLeftClickSendsItBack()
        StartConnected()
        Dim bars = UI(Function() New ScrollBar() {Form.HScrollBar22, Form.HScrollBar21, Form.HScrollBar2, Form.HScrollBar6, Form.HScrollBar16})
        Dim keys = {"EX010411", "EX010415", "AO", "MG", "PL"}             ' DATA, RPORT, AMC, MIC, PROC
        ' A preset counts as applied only when each radio key holds the value as three digits (12
        ' becomes "012") and its bar shows the same number.
        Dim onRadio = Function(v As Integer()) Enumerable.Range(0, 5).All(Function(i) Devices.RadioState(keys(i)) = v(i).ToString("000") AndAlso UI(Function() bars(i).Value) = v(i))
        Dim saved = {12, 23, 34, 45, 56}, other = {21, 32, 43, 54, 65}
        For i = 0 To 4 : Drag(bars(i), saved(i)) : Next
        WaitFor(Function() onRadio(saved), 10)
        InputAnswers.Enqueue("DIGI")
        ' "DIGI" is queued before the right click so the InputBox for the title is answered. The
        ' save lands in section MemAudio1 of fileini.ini, with keys in the order DATA, RPORT, AMC,
        ' MIC, PROC, TITLE.
        MouseDown(Form.BtMemData, MouseButtons.Right)           ' M1, title asked by an InputBox
        Assert.Equal("M1 DIGI", UI(Function() Form.BtMemData.Text))
        Assert.Equal({"DATA=12", "RPORT=23", "AMC=34", "MIC=45", "PROC=56", "TITLE=DIGI"}, IniSection("fileini.ini", "MemAudio1"))
        For i = 0 To 4 : Drag(bars(i), other(i)) : Next
        WaitFor(Function() onRadio(other), 10)
        ' After the bars were moved to the other values, the left click must put both the radio
        ' and the five labels back to 12 23 34 45 56.
        MouseDown(Form.BtMemData, MouseButtons.Left)
        WaitFor(Function() onRadio(saved) AndAlso
                           UI(Function() String.Join(" ", Form.Label139.Text, Form.Label140.Text, Form.LblAMC.Text, Form.LblMG.Text, Form.LblPROC.Text)) = "12 23 34 45 56", 10)
        Assert.Equal("M1 DIGI", UI(Function() Form.BtMemData.Text))
    End Sub

    <Fact>
    Public Sub RepeaterChannelOneTunesTheRadioAndIsSavedAndLoaded()
        StartConnected()
        ShowTabOf(Form.BtMrtx1)
        UI(Sub() Form.CmbCodeCH1.SelectedIndex = 12)           ' tone "012 100.0" (choosing it tunes CH1 as it is)
        UI(Sub()
               Form.TxtRxCH1.Text = "29670"
               Form.TxtTxCH1.Text = "29570"
           End Sub)
        Press(Form.BtMrtx1)                                     ' CH1>RTX
        Dim radio = Function() String.Join(" ", {"FA", "FB", "MD0", "MD1", "ST", "SY", "CN00", "CN10"}.Select(Function(k) Devices.RadioState(k)))
        ' The RX and TX boxes are in kHz, and the radio holds Hz in nine digits: 29670 becomes
        ' 29670000, padded to "029670000". Both CN values take the tone index 012 chosen above,
        ' and ST and SY read 1.
        WaitFor(Function() radio() = "029670000 029570000 B B 1 1 012 012" AndAlso
                           UI(Function() Form.LblQrgA.Text = "A: 29.670.000" AndAlso Form.LblQrgB.Text = "B: 29.570.000" AndAlso
                                         Form.LblModeMain.Text = "FM-N" AndAlso Form.LblModeSub.Text = "FM-N" AndAlso Form.Button170.ForeColor = Color.Red), 10)
        ' SAVE writes the boxes to fileCH.ini, LOAD puts them back.
        Press(Form.BtChSave)
        Dim ch = IniSection("fileCH.ini", "FMrptCH")
        ' Only the first three lines of the section are checked, so any other lines saved there do
        ' not affect the test.
        Assert.Equal({"CH1rx=29670", "CH1tx=29570", "CH1code=012 100.0"}, ch.Take(3))
        UI(Sub()
               Form.CmbCodeCH1.SelectedIndex = 0
               Form.TxtRxCH1.Text = ""
               Form.TxtTxCH1.Text = ""
           End Sub)
        Press(Form.BtChLoad)
        ' Clearing the boxes first proves LOAD put the saved text back, including the combo box's
        ' "012 100.0".
        Assert.Equal({"29670", "29570", "012 100.0"}, UI(Function() {Form.TxtRxCH1.Text, Form.TxtTxCH1.Text, Form.CmbCodeCH1.Text}))
        ' EXIT CODE: split, tone squelch and tones off.
        Press(Form.BtChExit)
        ' EXIT must turn ST and SY to 0 and both tones to 000, with Button170 going from red back
        ' to black.
        WaitFor(Function() String.Join(" ", {"ST", "SY", "CN00", "CN10"}.Select(Function(k) Devices.RadioState(k))) = "0 0 000 000" AndAlso
                           UI(Function() Form.Button170.ForeColor) = Color.Black, 10)
    End Sub
End Class

' On an FT710 (ID0800): the radio has no EM command, so both memory lists are refused.
<Collection("Program")>
Public Class MemoryFt710Tests
    <Fact>
    Public Sub Ft710RefusesTheRttyAndPskMemories()
        Devices.StartRadio("0800")
        Program.Start("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf)
        Program.Connect()
        Assert.Equal("FT710", UI(Function() Form.LblDMP.Text))
        ClearMessages()
        Press(Form.Button25)
        Press(Form.Button46)
        SyncLock Messages
            ' The count must be two, one refusal for each button, so neither press may be skipped
            ' or refused twice.
            Assert.Equal(2, Messages.Where(Function(m) m = "CAT command not available for FT710/991/991A/FTX1!").Count())
        End SyncLock
        ' Timer7 off and no MEMORY KEYER header show that neither list was started.
        Assert.False(UI(Function() Form.Timer7.Enabled))
        Assert.DoesNotContain("MEMORY KEYER", UI(Function() Form.RichTextBox1.Text))
    End Sub
End Class

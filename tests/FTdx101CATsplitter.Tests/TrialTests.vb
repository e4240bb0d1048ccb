Imports System.Text.RegularExpressions

''' <summary>The licence check: no hardware ID can be read here, so every start is in trial.</summary>
<Collection("Program")>
Public Class TrialTests
    ''' <summary>
    ''' Path of the file the register form writes the serial and call sign to; Ser reads it back
    ''' from here.
    ''' </summary>
    Private ReadOnly Ccct As String = Path.Combine(CfgDir, "ccct.ap")

    Private Function Ser(key As String) As String
        ' Multiline anchors match the first whole line starting with "key=", dropping a trailing
        ' CR; for example, a line "2=1234...9012" with key "2" yields the 32 digits. A missing
        ' file is searched as empty text.
        Dim m = Regex.Match(If(File.Exists(Ccct), File.ReadAllText(Ccct), ""), "(?m)^" & key & "=(.*?)\r?$")
        ' Nothing means the file is absent or holds no such key, which the blank-call step relies
        ' on.
        Return If(m.Success, m.Groups(1).Value, Nothing)
    End Function

    ''' <summary>
    ''' Clicks the Register menu item on the UI thread, then looks up the form it opened by name.
    ''' </summary>
    Private Function OpenRegister() As FrmRegister
        Return UI(Function()
                      Form.RegisterToolStripMenuItem.PerformClick()
                      Return CType(Application.OpenForms("FrmRegister"), FrmRegister)
                  End Function)
    End Function

    <Fact>
    Public Sub WithoutASerialRunsInTrialAndTheRawCatSendAnswersTrial()
        Devices.StartRadio()
        Program.Start("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf)
        Assert.True(Seen("STARTUP SERIAL Not FOUND - LIMITED TRIAL DEMO"))
        Assert.Contains("<LIMITED DEMO TRIAL>", UI(Function() Form.Text))
        Program.Connect()
        ' Dropping earlier messages lets Seen match only what the raw send shows.
        ClearMessages()
        UI(Sub()
               ' The tab is selected first because WinForms' PerformClick does nothing on a button
               ' that cannot be selected.
               Form.TabControl1.SelectedTab = Form.TabPage3
               Form.TxtCatTX.Text = "FA007012000;"
               Form.TxtCatTXtx.PerformClick()
           End Sub)
        Assert.True(Seen("DEMO/TRIAL" & vbCrLf & vbCrLf & "THANKS For REGISTER!"))
        Assert.True(UI(Function() Application.OpenForms("FrmRegister").Visible))
        ' Waiting gives any forwarded command time to reach the radio before its frequency is
        ' checked.
        Pause(1000)
        Assert.NotEqual("007012000", Devices.RadioState("FA"))
    End Sub

    <Fact>
    Public Sub RegisterFormCopiesTheCodeWritesWhatWasTypedAndRestarts()
        Program.Start()
        Dim reg = OpenRegister()
        ' A known value first, so the equality below proves Button3 replaced it.
        UI(Sub() Clipboard.SetText("before"))
        UI(Sub() reg.Button3.PerformClick())
        Assert.True(Seen("YOUR PC PERSONAL CODE NUMBER is in memory"))
        Assert.Equal("[" & UI(Function() reg.TxtCode.Text) & "]", UI(Function() Clipboard.GetText()))
        ' A blank call writes nothing.
        UI(Sub() reg.TxtSerial.Text = "12345678901234567890123456789012")
        UI(Sub() reg.BtRegister.PerformClick())
        Assert.True(Seen("PLEASE COMPLETE REGISTER FORM!"))
        Assert.Null(Ser("2"))
        ' Filled: written, then Application.Restart starts "mono" with this process's command line again;
        ' a "mono" put first on PATH records it instead of starting a second test run.
        reg = OpenRegister()
        UI(Sub()
               ' The padding shows that the serial is trimmed before it is written, as the check
               ' of Ser("2") expects.
               reg.TxtSerial.Text = " 12345678901234567890123456789012 "
               reg.TxtCall.Text = "IK0XYZ"
           End Sub)
        ' A per-process folder keeps parallel runs from sharing the fake mono or its args file.
        Dim dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "restart-" & Process.GetCurrentProcess().Id)).FullName
        Dim args = Path.Combine(dir, "args")
        File.WriteAllText(Path.Combine(dir, "mono"), "#!/bin/sh" & vbLf & "echo ""$@"" > " & args & vbLf)
        Process.Start("chmod", "+x " & dir & "/mono").WaitForExit()
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' Prepending the folder makes the restart find the fake mono before the real one.
        Environment.SetEnvironmentVariable("PATH", dir & ":" & oldPath)
        Try
            ' Queued without waiting, so the test thread stays free to poll for the args file.
            Form.BeginInvoke(New Action(Sub() reg.BtRegister.PerformClick()))
            WaitFor(Function() File.Exists(args), 20)
            Assert.Equal(String.Join(" ", Environment.GetCommandLineArgs()), File.ReadAllText(args).Trim())
        Finally
            ' PATH is restored even if the wait or the assert fails.
            Environment.SetEnvironmentVariable("PATH", oldPath)
            Directory.Delete(dir, True)
        End Try
        Assert.True(Seen("NOW I RESTART SOFTWARE!"))
        Assert.Equal("12345678901234567890123456789012", Ser("2"))
        Assert.Equal("IK0XYZ", Ser("3"))
    End Sub

    ' The restart with what the register form wrote: the serial is found but matches no hardware ID.
    <Fact>
    Public Sub AWrittenSerialIsFoundButMatchesNoMachineSoTheStartStaysInTrial()
        ' The ccct.ap content uses the same section and keys the register form writes.
        Program.Start("", New Dictionary(Of String, String) From {{"ccct.ap", "[Ser]" & vbCrLf & "2=12345678901234567890123456789012" & vbCrLf & "3=IK0XYZ" & vbCrLf}})
        Assert.False(Seen("STARTUP SERIAL Not FOUND"))
        Assert.Contains("<LIMITED DEMO TRIAL>", UI(Function() Form.Text))
    End Sub

    <Fact>
    Public Sub TrialTimeoutCopiesTheCodeAndEndsTheProgramsProcessesByTaskkill()
        Program.Start()
        ' A second copy of the program, run as a user runs it (mono FTdx101CATsplitter.exe); this test
        ' runs inside mono xunit.console.exe, which taskkill /IM ftdx101* leaves alone.
        Dim other = Process.Start(New ProcessStartInfo("mono", """" & GetType(FrmCAT).Assembly.Location & """") With {.UseShellExecute = False})
        Try
            ' The Linux process command line appears in /proc once mono has loaded the program.
            WaitFor(Function() File.ReadAllText("/proc/" & other.Id & "/cmdline").Contains("FTdx101CATsplitter.exe"))
            ClearMessages()
            UI(Sub() Clipboard.SetText("before"))
            ' The tick handler is called directly instead of waiting for the trial timer to fire.
            CallPrivate("Timer3_Tick", Form, EventArgs.Empty)
            Assert.True(Seen("TIMEOUT DEMO/TRIAL EXIT"))
            Assert.True(other.WaitForExit(10000))
            Dim reg = UI(Function() CType(Application.OpenForms("FrmRegister"), FrmRegister))
            Assert.True(UI(Function() reg.Visible))
            Assert.Equal("[" & UI(Function() reg.TxtCode.Text) & "]", UI(Function() Clipboard.GetText()))
            ' The timer being off shows the timeout handling runs only once.
            Assert.False(UI(Function() Form.Timer3.Enabled))
        Finally
            ' If an assert failed before the second copy ended, it is killed so it does not
            ' outlive the test.
            If Not other.HasExited Then other.Kill()
        End Try
    End Sub
End Class

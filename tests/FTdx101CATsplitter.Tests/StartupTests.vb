''' <summary>
''' Checks the program's start from fileini.ini: the loaded port, baud and polling, what buttons do
''' with the CAT port closed or the radio off, and that SAVE writes back what was loaded.
''' Program.Start throws if a UI thread already exists, so the tests that call it need a process
''' each, while the third uses StartConnected's start. Seen searches the message box texts recorded
''' by the answering timer.
''' </summary>
<Collection("Program")>
Public Class StartupTests

    <Fact>
    Public Sub StartsAsTheUserDoesAndLoadsFileIni()
        Devices.StartRadio()
        ' Baud 9600 and polling 250 ms come back below as CmbBaud1's text and Timer1's interval.
        Program.Start("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "BAUD1=9600" & vbCrLf &
                      "[Polling]" & vbCrLf & "TxtPollingMS=250" & vbCrLf)
        Assert.False(Seen("LOAD Error"))
        Assert.Equal(Devices.CatPort, UI(Function() Form.CmbPort.Text))
        Assert.Equal(Devices.CatPort, UI(Function() Form.SerialPort1.PortName))
        Assert.Equal("9600", UI(Function() Form.CmbBaud1.Text))
        Assert.Equal(250, UI(Function() Form.Timer1.Interval))
        ' The trial check stays in force: no serial on this machine.
        Assert.Contains("<LIMITED DEMO TRIAL>", UI(Function() Form.Text))
        Assert.True(Seen("Not ALL OPTIONS JET ACTIVE - TRIAL TEST RELEASE"))
    End Sub

    <Fact>
    Public Sub WithThePortClosedButtonsAskToOpenItAndSendNothing()
        Devices.StartRadio()
        Program.Start("[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf)
        ' FA is read before the presses: the same value at the end shows no frequency command
        ' reached the radio.
        Dim fa = Devices.RadioState("FA")
        For Each b In New Control() {Form.Button72, Form.Button114, Form.Button19, Form.Button6, Form.Button2}
            Press(b)
        Next
        ' Five Refs for the five pressed buttons; Seen finds each one in any order.
        For Each ref In {"RxTx", "BTfreq", "BT19", "BT6", "CWreq"}
            Assert.True(Seen("PLEASE OPEN CAT RADIO COM (Ref:" & ref & ")"), ref)
        Next
        Assert.False(UI(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(fa, Devices.RadioState("FA"))
    End Sub

    ' OFF (Button13) powers the radio off and leaves the port open: the filter keys then ask for CAT and send
    ' nothing, and polling stops.
    <Fact>
    Public Sub AfterOffTheFilterKeysSendNothingAndPollingStops()
        StartConnected()
        Press(Form.Button13)
        ' The OFF caption and DETECT RTX together mark the end of the power-off.
        WaitFor(Function() Devices.RadioState("PS") = "0" AndAlso UI(Function() Form.Button13.Text = "OFF" AndAlso Form.LblDMP.Text = "DETECT RTX"))
        Assert.True(UI(Function() Form.SerialPort1.IsOpen))
        Press(Form.Button92)                                    ' 300 Hz
        Press(Form.Button93)                                    ' 600 Hz
        Assert.True(Seen("PLEASE OPEN CAT RADIO COM (Ref:RRF300A)") AndAlso Seen("PLEASE OPEN CAT RADIO COM (Ref:RRF600A)"))
        ' NA0 still "0" shows neither filter key reached the radio.
        Assert.Equal("0", Devices.RadioState("NA0"))
        Assert.False(UI(Function() Form.Timer1.Enabled OrElse Form.Timer2.Enabled))
    End Sub

    ' What the start loads from fileini.ini, SAVE (Button50) writes back unchanged, so the next start
    ' loads it again.
    <Fact>
    Public Sub SaveWritesBackWhatTheStartLoaded()
        ' Each entry is section|key|value, and the start's ini text is built from them.
        Dim saved = {"COM1-YAESU|BAUD1|9600", "COM2-SPE|Chk8chr|True", "COM2-EXT|Chk8chr2|True", "SWR-alarm|SWR|True",
                     "SPLITx2|Split|True", "Polling|TxtPollingMS|250", "HTemperature|HTemperature|50"}.Select(Function(l) l.Split("|"c)).ToArray()
        Program.Start(String.Concat(saved.Select(Function(v) "[" & v(0) & "]" & vbCrLf & v(1) & "=" & v(2) & vbCrLf)))
        Assert.True(UI(Function() Form.Chk8chr2.Checked))
        Assert.Equal("50", UI(Function() Form.TextBox16.Text))
        Press(Form.Button50)
        Assert.True(Seen("OK - CONFIG SAVED"))
        Dim ini = File.ReadAllText(Path.Combine(CfgDir, "fileini.ini"))
        For Each v In saved
            ' The key=value line must come after its own [section] header with no other '[' in
            ' between, ending in \n or \r\n: "[Polling]\r\nTxtPollingMS=250\r\n" matches.
            Assert.Matches("(?s)\[" & v(0) & "\][^\[]*\n" & v(1) & "=" & v(2) & "\r?\n", ini)
        Next
    End Sub
End Class

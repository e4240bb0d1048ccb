<Collection("Program")>
Public Class StartupTests

    <Fact>
    Public Sub StartsAsTheUserDoesAndLoadsFileIni()
        Devices.StartRadio()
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
        Dim fa = Devices.RadioState("FA")
        For Each b In New Control() {Form.Button72, Form.Button114, Form.Button19, Form.Button6, Form.Button2}
            Press(b)
        Next
        For Each ref In {"RxTx", "BTfreq", "BT19", "BT6", "CWreq"}
            Assert.True(Seen("PLEASE OPEN CAT RADIO COM (Ref:" & ref & ")"), ref)
        Next
        Assert.False(UI(Function() Form.SerialPort1.IsOpen))
        Assert.Equal(fa, Devices.RadioState("FA"))
    End Sub
End Class

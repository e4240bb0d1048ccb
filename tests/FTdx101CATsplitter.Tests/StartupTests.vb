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
End Class

Imports System.Reflection

' The radio's replies (CatParseCommand) through FrmCAT as the program starts it, against the stand-in
' radio: model, VFOs, modes, meters, FLD tab, CW memories, EXT1 feed, PTT by CAT and by RTS.
<Collection("Program")>
Public Class CatTests
    Private Shared ReadOnly Ext1End As String = Devices.RadioEnd & "-ext1"
    Private Shared ReadOnly PttEnd As String = Devices.RadioEnd & "-ptt"
    Private Shared onForm As FrmCAT

    Private Shared Function Ini() As String
        Return "[COM1-YAESU]" & vbCrLf & "COM1=" & Devices.CatPort & vbCrLf & "[COM2-SPE]" & vbCrLf & "COM2=" & Devices.Ext1Port & vbCrLf &
               "[SWR-alarm]" & vbCrLf & "SWR=True" & vbCrLf & "[SWR-power]" & vbCrLf & "SWRpwr=True" & vbCrLf
    End Function

    ' Radio, EXT1 and PTT pairs, the program on them, ON pressed and the model detected; kept for the next tests.
    Private Shared Sub StartOn()
        If onForm IsNot Nothing AndAlso Program.Form Is onForm AndAlso UI(Function() Form.Button13.Text) = "ON" Then Return
        Devices.StartRadio()
        Devices.Pair(Devices.Ext1Port, Ext1End)
        Devices.Pair(Devices.PttPort, PttEnd)
        Program.Start(Ini())
        UI(Sub() Form.Button13.PerformClick())
        WaitFor(Function() UI(Function() Form.LblDMP.Text) = "FTDX101D", 20)
        onForm = Form
    End Sub

    ' "A: 14.074.000" for 014074000 Hz.
    Private Shared Function Qrg(vfo As String, hz As Long) As String
        Return vfo & ": " & hz.ToString("#,##0", Globalization.CultureInfo.InvariantCulture).Replace(","c, "."c)
    End Function

    Private Shared Sub Click(c As Control)
        UI(Sub() GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty}))
    End Sub

    <Fact>
    Public Sub OnDetectsTheModelAndShowsBothVfosModesAndMovingMeters()
        StartOn()
        Assert.Equal("FTDX101D", UI(Function() Form.IDrtx))
        WaitFor(Function() UI(Function() Form.LblQrgA.Text) = Qrg("A", CLng(Devices.RadioState("FA"))) AndAlso
                           UI(Function() Form.LblQrgB.Text) = Qrg("B", CLng(Devices.RadioState("FB"))), 5)
        Assert.Equal("LSB", UI(Function() Form.LblModeSub.Text))
        Dim s1 = UI(Function() Form.LblS1.Text), s2 = UI(Function() Form.LblS2.Text)
        Assert.StartsWith("S", s1)
        Assert.True(UI(Function() Form.PBs1.Value) > 0)
        WaitFor(Function() UI(Function() Form.LblS1.Text) <> s1 AndAlso UI(Function() Form.LblS2.Text) <> s2, 5)
        Assert.Equal("0 W", UI(Function() Form.LblPO.Text))
    End Sub

    <Fact>
    Public Sub DigitAndModeButtonsSetTheRadioAndTheLabelsFollow()
        StartOn()
        Dim fa = CLng(Devices.RadioState("FA"))
        UI(Sub() Form.Button114.PerformClick())                 ' +1 kHz on VFO A
        WaitFor(Function() CLng(Devices.RadioState("FA")) = fa + 1000, 5)
        WaitFor(Function() UI(Function() Form.LblQrgA.Text) = Qrg("A", fa + 1000), 5)
        UI(Sub() Form.Button18.PerformClick())                  ' main CW-U
        WaitFor(Function() Devices.RadioState("MD0") = "3" AndAlso UI(Function() Form.LblModeMain.Text) = "CW-U", 5)
        UI(Sub() Form.Button19.PerformClick())                  ' main USB
        WaitFor(Function() Devices.RadioState("MD0") = "2" AndAlso UI(Function() Form.LblModeMain.Text) = "USB", 5)
    End Sub
End Class

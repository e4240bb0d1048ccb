Imports System.Drawing

' Radio controls through FrmCAT on the stand-in FTDX101D with CAT ON: band keys, VFO/split buttons,
' receiver controls, power, automatic antenna by band.
<Collection("Program"), Trait("Start", "Shared")>
Public Class RadioControlTests
    ' Holds (VS, FT, ST, FR, PC, RA, RL, AN come with the full poll every 6 s), and still holds once the
    ' replies to a poll sent just before a press have come in.
    Private Shared Sub Settles(cond As Func(Of Boolean))
        WaitFor(cond, 15)
        Pause(500)
        WaitFor(cond, 15)
    End Sub

    <Fact>
    Public Sub BandKeysRecallTheBandStackOrSetTheFt8Frequency()
        StartConnected()
        UI(Sub() Form.ChkFT8Band.Checked = False)
        Press(Form.Button33)                                    ' SUB selected: a MAIN band key goes VS0;BSnn;VS1;
        Settles(Function() Devices.RadioState("VS") = "1" AndAlso UI(Function() Form.Button33.ForeColor = Color.Red))
        Press(Form.BtBand3)                                     ' MAIN 40 m
        WaitFor(Function() Devices.RadioState("BS") = "03" AndAlso Devices.RadioState("FA") = "007074000" AndAlso
                           Devices.RadioState("VS") = "1" AndAlso UI(Function() Form.LblQrgA.Text) = "A: 7.074.000")
        Press(Form.Button12)                                    ' SUB 10 m, on the selected SUB
        WaitFor(Function() Devices.RadioState("BS") = "09" AndAlso Devices.RadioState("FB") = "028074000" AndAlso
                           UI(Function() Form.LblQrgB.Text) = "B: 28.074.000")
        UI(Sub() Form.ChkFT8Band.Checked = True)                ' FT8: fixed frequencies, no band stack
        Press(Form.BtBand5)                                     ' MAIN 20 m
        Press(Form.Button10)                                    ' SUB 40 m
        WaitFor(Function() Devices.RadioState("FA") = "014074000" AndAlso Devices.RadioState("FB") = "007074000" AndAlso
                           UI(Function() Form.LblQrgA.Text) = "A: 14.074.000" AndAlso UI(Function() Form.LblQrgB.Text) = "B: 7.074.000")
        Assert.Equal({"09", "1"}, {Devices.RadioState("BS"), Devices.RadioState("VS")})
    End Sub

    <Fact>
    Public Sub SplitTxRxVfoAndMainSubButtonsSetTheRadioAndFollowItsReplies()
        StartConnected()
        CallPrivate("SafeWrite", "FR00;FT2;ST0;VS0;FB007000000;")  ' both receivers on, TX on A, no split, MAIN
        Dim state = Function(k As String, v As String) Devices.RadioState(k) = v
        Dim fore = Function(b As Button, c As Color) UI(Function() b.ForeColor = c)
        Dim back = Function(b As Button, c As Color) UI(Function() b.BackColor = c)
        Settles(Function() back(Form.BTrxA, Color.Lime) AndAlso back(Form.BTrxB, Color.Lime) AndAlso back(Form.BTtxA, Color.Red) AndAlso
                           fore(Form.Button170, Color.Black) AndAlso fore(Form.Button32, Color.Red))
        Press(Form.Button170)                                   ' SPLIT on: B takes A, then ST1
        Settles(Function() state("ST", "1") AndAlso state("FB", Devices.RadioState("FA")) AndAlso fore(Form.Button170, Color.Red))
        Press(Form.Button170)                                   ' SPLIT off
        Settles(Function() state("ST", "0") AndAlso fore(Form.Button170, Color.Black))
        Press(Form.BTtxB)                                       ' TX on B turns split on
        Settles(Function() state("FT", "3") AndAlso state("ST", "1") AndAlso back(Form.BTtxB, Color.Red) AndAlso
                           back(Form.BTtxA, Color.Gainsboro) AndAlso fore(Form.Button170, Color.Red))
        Press(Form.BTtxA)
        Settles(Function() state("FT", "2") AndAlso back(Form.BTtxA, Color.Red) AndAlso back(Form.BTtxB, Color.Gainsboro))
        Press(Form.Button33)                                    ' SUB, and B receiver off (A kept)
        Press(Form.BTrxB)
        Settles(Function() state("VS", "1") AndAlso state("FR", "01") AndAlso fore(Form.Button33, Color.Red) AndAlso
                           fore(Form.Button32, Color.Black) AndAlso back(Form.BTrxB, Color.Gainsboro) AndAlso back(Form.BTrxA, Color.Lime))
        Press(Form.Button32)                                    ' MAIN, and A off (B's digit kept)
        Press(Form.BTrxA)
        Settles(Function() state("VS", "0") AndAlso state("FR", "11") AndAlso fore(Form.Button32, Color.Red) AndAlso
                           fore(Form.Button33, Color.Black) AndAlso back(Form.BTrxA, Color.Gainsboro))
    End Sub

    <Fact>
    Public Sub DnrLevelSliderAndAttButtonSetTheRadioAndShowItsState()
        StartConnected()
        Drag(Form.HScrollBar7, 12)                              ' DNR level, read back with RL0;
        WaitFor(Function() Devices.RadioState("RL0") = "12" AndAlso UI(Function() Form.HScrollBar7.Value) = 12)
        CallPrivate("SafeWrite", "RL003;")                      ' as the radio's own knob would
        WaitFor(Function() UI(Function() Form.HScrollBar7.Value) = 3, 15)
        ' ATT: the caption names the radio's step, a press sends the next one (-18 dB wraps to off).
        CallPrivate("SafeWrite", "RA03;RA0;")
        WaitFor(Function() UI(Function() Form.Button73.Text) = "-18db A")
        Press(Form.Button73)
        WaitFor(Function() Devices.RadioState("RA0") = "0" AndAlso UI(Function() Form.Button73.Text) = "ATT A")
        Press(Form.Button73)
        WaitFor(Function() Devices.RadioState("RA0") = "1" AndAlso UI(Function() Form.Button73.Text) = "-6db A")
    End Sub

    <Fact>
    Public Sub PowerPresetAndSliderSetThePowerAndTheLabelFollows()
        StartConnected()
        Press(Form.Button193)                                   ' 50 W preset, read back with PC;
        WaitFor(Function() Devices.RadioState("PC") = "050" AndAlso UI(Function() Form.LblPwr.Text) = "50" AndAlso
                           UI(Function() Form.HScrollBar1.Value) = 50)
        Drag(Form.HScrollBar1, 5)                               ' the slider's minimum
        WaitFor(Function() Devices.RadioState("PC") = "005" AndAlso UI(Function() Form.LblPwr.Text) = "5", 15)
    End Sub

    <Fact>
    Public Sub AutoAntennaSendsEachBandsAntennaOnABandChange()
        StartConnected()
        UI(Sub()
               Form.ChkAntMain.Checked = False
               Form.ChkFT8Band.Checked = True
           End Sub)
        Press(Form.BtMain)                                      ' ANT tab: MAIN follows 40 m -> ANT2, 20 m -> ANT3
        Press(Form.Bt40Ant2)
        Press(Form.Bt20Ant3)
        Press(Form.BtBand3)
        WaitFor(Function() UI(Function() Form.LblQrgA.Text) = "A: 7.074.000")
        Press(Form.ChkAntMain)                                  ' ANT1-3 AUTO
        WaitFor(Function() Devices.RadioState("AN0") = "2" AndAlso UI(Function() Form.LblDetectBand.Text) = "40m" AndAlso
                           UI(Function() Form.LblDetectAnt.Text) = "ANT2")
        Press(Form.BtBand5)
        WaitFor(Function() Devices.RadioState("AN0") = "3" AndAlso UI(Function() Form.LblDetectBand.Text) = "20m" AndAlso
                           UI(Function() Form.LblDetectAnt.Text) = "ANT3" AndAlso UI(Function() Form.LblAnt.Text) = "ANT3", 15)
    End Sub
End Class

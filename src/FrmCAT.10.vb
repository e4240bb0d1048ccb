' Turns form controls (sub-receiver buttons, step buttons, the mouse wheel and a scroll bar) into
' semicolon-terminated command strings written to the serial CAT link through SafeWrite. Nearly
' every handler first checks that SerialPort1 is open and that Button13 does not read "OFF";
' several also return early when IDrtx equals one of a few listed identifier strings. Every
' frequency change goes through CambiaFrequenza, which reads FreqA or FreqB, applies a signed
' step, clamps, zero-pads, sends the value and then sends "FA;FB;". The RadioButton handlers store
' the wheel step in MouseScroll, and Label42's text chooses which target the wheel drives. On
' Error Resume Next is used throughout, so a failing line is skipped and the following lines still
' run.
Imports System.IO.Ports
Imports NAudio
Imports NAudio.Wave
Imports System.Media


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set to a value from 1 to 5 by the sub-receiver buttons below: Button96 gives 1, Button98 2,
    ''' Button97 3, Button99 4 and Button101 5. Each value matches the last digit of the RF1n string
    ''' that button sends.
    ''' </summary>
    Dim IDrtflSub As Integer
    ''' <summary>
    ''' Read by CambiaFrequenza through Val as the base for an "FA" step. Val reads only the leading
    ''' numeric part, so any text after the digits is ignored.
    ''' </summary>
    Dim FreqA As String
    Dim FreqB As String
    ''' <summary>
    ''' Holds the step size set by the RadioButton handlers ("1", "10" or "100"). The wheel handler
    ''' puts a sign in front of it, so the result must match one of CambiaFrequenza's Case labels,
    ''' such as "+10".
    ''' </summary>
    Public MouseScroll As String

    Friend WithEvents LblPROC As System.Windows.Forms.Label
    Friend WithEvents HScrollBar16 As System.Windows.Forms.HScrollBar
    ''' <summary>
    ''' Label42's text is compared exactly with "VFO A scroll", "VFO B scroll" and "VFO AB scroll"
    ''' to route wheel steps to FA, FB or both. Any other text makes the wheel do nothing.
    ''' </summary>
    Friend WithEvents Label42 As System.Windows.Forms.Label

    '******************************************************************************
    'RADIO FLEX 12000 forza FT991 IF ON LINE CON FRAMMENTI DI TRAFFICO
    '******************************************************************************
    Private Sub RRF12000A()
        ' shared radio via CAT command from radioflex ver.4.0

        On Error Resume Next

        ' Or evaluates both sides. If the port is closed or Button13 shows "OFF", a message is
        ' shown and nothing is sent. The same guard, with a different Ref tag, opens each button
        ' handler.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF12000A)")
            Exit Sub
        End If
        ' "NA00;" is always the first string sent once the guard passes, before the identifier and
        ' mode checks.
        SafeWrite("NA00;")
        ' Mid$(IDrtx, 1, 7) is a prefix test, so any identifier beginning with those seven
        ' characters matches. The second test needs an exact match.
        If Mid$(IDrtx, 1, 7) = "FTDX101" Or IDrtx = "FTDX10" Then
            SafeWrite("RF01;")
        End If
        ' The SH string depends on two things: whether LblModeMain reads "USB" or "LSB" (any other
        ' text, including an empty label, takes Case Else), and whether IDrtx starts with the
        ' five-character prefix. That gives four possible strings.
        Select Case LblModeMain.Text

            Case "USB", "LSB"


                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH021;")
                Else
                    SafeWrite("SH0023;")
                End If

            Case Else

                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("SH017;")
                Else
                    SafeWrite("SH0021;")
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Sends "RF15;", records 5 in IDrtflSub, then sends an SH1 string chosen from LblModeSub.
    ''' LblModeMain is not used here. Buttons 96 to 99 follow the same pattern with their own
    ''' numbers.
    ''' </summary>
    Private Sub Button101_Click(sender As Object, e As EventArgs) Handles Button101.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT101)")
            Exit Sub
        End If
        ' These are exact equality tests, so an identifier that only begins with one of these
        ' strings is not excluded. That differs from the prefix tests in RRF12000A.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub
        SafeWrite("RF15;")
        IDrtflSub = 5
        Select Case LblModeSub.Text

            Case "USB", "LSB"

                SafeWrite("SH1001;")
            Case Else

                SafeWrite("SH1006;")

        End Select


    End Sub
    ''' <summary>
    ''' Same pattern as Button101: "RF14;", IDrtflSub = 4, then "SH1003;" for USB/LSB or "SH1011;"
    ''' for any other sub mode.
    ''' </summary>
    Private Sub Button99_Click(sender As Object, e As EventArgs) Handles Button99.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT99)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub
        SafeWrite("RF14;")
        IDrtflSub = 4


        Select Case LblModeSub.Text

            Case "USB", "LSB"

                SafeWrite("SH1003;")

            Case Else

                SafeWrite("SH1011;")

        End Select
    End Sub

    ''' <summary>
    ''' Same pattern: "RF13;", IDrtflSub = 3, then "SH1006;" for USB/LSB or "SH1013;" otherwise.
    ''' "SH1006;" is also Button101's non-sideband string.
    ''' </summary>
    Private Sub Button97_Click(sender As Object, e As EventArgs) Handles Button97.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT97)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub
        SafeWrite("RF13;")
        IDrtflSub = 3

        Select Case LblModeSub.Text

            Case "USB", "LSB"

                SafeWrite("SH1006;")
            Case Else

                SafeWrite("SH1013;")

        End Select


    End Sub

    ''' <summary>
    ''' Same pattern: "RF12;", IDrtflSub = 2, then "SH1020;" or "SH1018;" depending on LblModeSub.
    ''' </summary>
    Private Sub Button98_Click(sender As Object, e As EventArgs) Handles Button98.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT98)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then Exit Sub

        SafeWrite("RF12;")
        IDrtflSub = 2


        Select Case LblModeSub.Text

            Case "USB", "LSB"

                SafeWrite("SH1020;")

            Case Else

                SafeWrite("SH1018;")
        End Select
    End Sub

    Private Sub Button96_Click(sender As Object, e As EventArgs) Handles Button96.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT96)")
            Exit Sub
        End If
        ' This exclusion list has one identifier more than Buttons 97 to 101. An IDrtx equal to
        ' that extra string can still use those buttons but returns here without sending.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub

        ' IDrtflSub is set before the RF write here, while the other buttons set it after. Under
        ' On Error Resume Next the value is stored either way.
        IDrtflSub = 1
        SafeWrite("RF11;")

        Select Case LblModeSub.Text

            Case "USB", "LSB"

                SafeWrite("SH1023;")

            Case Else

                SafeWrite("SH1021;")

        End Select
    End Sub

    ''' <summary>
    ''' Buttons 102/103 step "FA" by +1/-1, and Buttons 104/105 do the same for "FB". The pairs
    ''' further down repeat this for each power of ten up to 10000000.
    ''' </summary>
    Private Sub Button102_Click(sender As Object, e As EventArgs) Handles Button102.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' ******************************************
        On Error Resume Next
        CambiaFrequenza("+1", "FA")

    End Sub

    Private Sub Button103_Click(sender As Object, e As EventArgs) Handles Button103.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' ******************************************
        On Error Resume Next
        CambiaFrequenza("-1", "FA")

    End Sub
    ''' <summary>
    ''' Adds a signed step to the stored value for FaFb ("FA" or "FB"), clamps it to a range that
    ''' depends on IDrtx, left-pads it with zeros and sends it as e.g. "FA007075000;", followed by
    ''' "FA;FB;". Worked example: FreqA = "7074000" and UpDw = "+1000" give 7075000, which is inside
    ''' the range. Its 7 digits are padded to "007075000", so "FA007075000;" is sent.
    ''' </summary>
    Public Sub CambiaFrequenza(UpDw As String, FaFb As String)
        On Error Resume Next
        Dim FreqData As String
        FreqData = ""

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTfreq)")
            Exit Sub
        End If
        ' cambia frequenza via comandi CAT

        Select Case FaFb
            ' Any FaFb other than "FA" or "FB" matches neither branch here or in the final Select.
            ' In that case no frequency string is written; only the trailing "FA;FB;" goes out.
            Case "FA"
                FreqData = Str(Val(FreqA))
            Case "FB"
                FreqData = Str(Val(FreqB))
        End Select
        ' UpDw must match one Case label exactly (a sign followed by 1, 10, 100, 500, 1000 and so
        ' on up to 10000000). Anything else leaves FreqData at the stored value, so the current
        ' frequency is sent again unchanged.
        Select Case UpDw
            Case "+1"
                FreqData = Str(Val(FreqData) + 1)
            Case "-1"
                FreqData = Str(Val(FreqData) - 1)
            Case "+10"
                FreqData = Str(Val(FreqData) + 10)
            Case "-10"
                FreqData = Str(Val(FreqData) - 10)
            Case "+100"
                FreqData = Str(Val(FreqData) + 100)
            Case "-100"
                FreqData = Str(Val(FreqData) - 100)
            Case "+500"
                FreqData = Str(Val(FreqData) + 500)
            Case "-500"
                FreqData = Str(Val(FreqData) - 500)
            Case "+1000"
                FreqData = Str(Val(FreqData) + 1000)
            Case "-1000"
                FreqData = Str(Val(FreqData) - 1000)
            Case "+10000"
                FreqData = Str(Val(FreqData) + 10000)
            Case "-10000"
                FreqData = Str(Val(FreqData) - 10000)
            Case "+100000"
                FreqData = Str(Val(FreqData) + 100000)
            Case "-100000"
                FreqData = Str(Val(FreqData) - 100000)
            Case "+1000000"
                FreqData = Str(Val(FreqData) + 1000000)
            Case "-1000000"
                FreqData = Str(Val(FreqData) - 1000000)
            Case "+10000000"
                FreqData = Str(Val(FreqData) + 10000000)
            Case "-10000000"
                FreqData = Str(Val(FreqData) - 10000000)

        End Select

        ' Str puts a leading space before non-negative numbers. Trim removes it so the Len test
        ' below counts digits only.
        FreqData = Trim(Str(FreqData))

        ' Every IDrtx except the one exact string tested here is clamped to 30000..469999999. That
        ' string is clamped to 30000..75000000. Examples: a result of 20000 becomes 30000, and for
        ' the tested string 80000000 becomes 75000000. The integer limits are stored back into the
        ' String FreqData by implicit conversion.
        If IDrtx <> "FT991" Then
            Select Case (Val(FreqData))

                Case Is < 30000
                    FreqData = 30000
                Case Is > 469999999
                    FreqData = 469999999

            End Select

        Else


            Select Case (Val(FreqData))

                Case Is < 30000
                    FreqData = 30000
                Case Is > 75000000
                    FreqData = 75000000

            End Select

        End If

        Dim Lzero As Integer
        ' The loop pads to 9 digits, not 10. Example: "7075000" has length 7, so the loop runs
        ' twice and gives "007075000". A 9-digit value such as 469999999 gets no padding, and the
        ' loop runs zero times.
        If Len(FreqData) < 10 Then
            For Lzero = 1 To 9 - Len(FreqData)
                FreqData = "0" & FreqData
            Next

        End If
        Select Case FaFb
            Case "FA"
                ' The stored FreqA or FreqB is not updated here. The next step starts from
                ' whatever value that field holds then, not from the number just sent.
                FreqData = "FA" & Trim(FreqData) & ";"
                SafeWrite(FreqData)
            Case "FB"
                FreqData = "FB" & Trim(FreqData) & ";"
                SafeWrite(FreqData)
        End Select

        ' This is sent on every call that passes the port guard, including calls where no FA/FB
        ' string matched.
        SafeWrite("FA;FB;")
    End Sub
    Private Sub Button104_Click(sender As Object, e As EventArgs) Handles Button104.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+1", "FB")

    End Sub

    Private Sub Button105_Click(sender As Object, e As EventArgs) Handles Button105.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next

        CambiaFrequenza("-1", "FB")

    End Sub

    ''' <summary>
    ''' Buttons 106 to 109 step FA and FB by 10. Buttons 110 to 113 step them by 100, in the same
    ''' FA-up, FA-down, FB-up, FB-down order.
    ''' </summary>
    Private Sub Button106_Click(sender As Object, e As EventArgs) Handles Button106.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+10", "FA")


    End Sub

    Private Sub Button107_Click(sender As Object, e As EventArgs) Handles Button107.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-10", "FA")

    End Sub

    Private Sub Button108_Click(sender As Object, e As EventArgs) Handles Button108.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+10", "FB")


    End Sub

    Private Sub Button109_Click(sender As Object, e As EventArgs) Handles Button109.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-10", "FB")

    End Sub

    Private Sub Button110_Click(sender As Object, e As EventArgs) Handles Button110.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+100", "FA")


    End Sub

    Private Sub Button111_Click(sender As Object, e As EventArgs) Handles Button111.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-100", "FA")

    End Sub

    Private Sub Button112_Click(sender As Object, e As EventArgs) Handles Button112.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+100", "FB")


    End Sub

    Private Sub Button113_Click(sender As Object, e As EventArgs) Handles Button113.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-100", "FB")

    End Sub

    ''' <summary>
    ''' The 1000 step is split across non-consecutive names: 114 and 117 act on FA, 115 and 118 on
    ''' FB.
    ''' </summary>
    Private Sub Button114_Click(sender As Object, e As EventArgs) Handles Button114.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+1000", "FA")


    End Sub

    Private Sub Button117_Click(sender As Object, e As EventArgs) Handles Button117.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-1000", "FA")


    End Sub

    Private Sub Button115_Click(sender As Object, e As EventArgs) Handles Button115.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+1000", "FB")


    End Sub

    Private Sub Button118_Click(sender As Object, e As EventArgs) Handles Button118.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-1000", "FB")

    End Sub

    ''' <summary>
    ''' Buttons 91, 90 and 89 each send one fixed string ("AN11;", "AN12;", "AN13;"). They share the
    ''' five-identifier exclusion list used by Button96.
    ''' </summary>
    Private Sub Button91_Click(sender As Object, e As EventArgs) Handles Button91.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT91)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("AN11;")

    End Sub

    Private Sub Button90_Click(sender As Object, e As EventArgs) Handles Button90.Click

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT90)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("AN12;")

    End Sub

    Private Sub Button89_Click(sender As Object, e As EventArgs) Handles Button89.Click
        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT89)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then Exit Sub
        SafeWrite("AN13;")

    End Sub

    ''' <summary>
    ''' Buttons 116/119 and 120/121 use the 10000 step. Buttons 122 to 125, 126 to 129 and 130 to
    ''' 133 use 100000, 1000000 and 10000000, with FA and FB up/down in the same pattern.
    ''' </summary>
    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+10000", "FA")

    End Sub

    Private Sub Button119_Click(sender As Object, e As EventArgs) Handles Button119.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-10000", "FA")


    End Sub

    Private Sub Button120_Click(sender As Object, e As EventArgs) Handles Button120.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+10000", "FB")


    End Sub

    Private Sub Button121_Click(sender As Object, e As EventArgs) Handles Button121.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-10000", "FB")


    End Sub

    Private Sub Button122_Click(sender As Object, e As EventArgs) Handles Button122.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+100000", "FA")


    End Sub

    Private Sub Button123_Click(sender As Object, e As EventArgs) Handles Button123.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-100000", "FA")

    End Sub

    Private Sub Button124_Click(sender As Object, e As EventArgs) Handles Button124.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+100000", "FB")


    End Sub

    Private Sub Button125_Click(sender As Object, e As EventArgs) Handles Button125.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-100000", "FB")

    End Sub

    Private Sub Button126_Click(sender As Object, e As EventArgs) Handles Button126.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+1000000", "FA")


    End Sub

    Private Sub Button127_Click(sender As Object, e As EventArgs) Handles Button127.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-1000000", "FA")


    End Sub

    Private Sub Button128_Click(sender As Object, e As EventArgs) Handles Button128.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+1000000", "FB")


    End Sub

    Private Sub Button129_Click(sender As Object, e As EventArgs) Handles Button129.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-1000000", "FB")


    End Sub

    Private Sub Button130_Click(sender As Object, e As EventArgs) Handles Button130.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+10000000", "FA")


    End Sub

    Private Sub Button131_Click(sender As Object, e As EventArgs) Handles Button131.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-10000000", "FA")


    End Sub

    Private Sub Button132_Click(sender As Object, e As EventArgs) Handles Button132.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("+10000000", "FB")


    End Sub

    Private Sub Button133_Click(sender As Object, e As EventArgs) Handles Button133.Click
        ' ******************************************
        ' cambia frequenza via comandi CAT
        ' *****************************************
        On Error Resume Next
        CambiaFrequenza("-10000000", "FB")

    End Sub

    ''' <summary>
    ''' Unlike the buttons, this returns silently when the port is closed or Button13 is "OFF". A
    ''' positive Delta steps up and a negative one steps down. A Delta of zero does nothing.
    ''' </summary>
    Private Sub Form1_MouseWheel(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        On Error Resume Next
        'cambio frequenza con rotella mouse
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        If e.Delta > 0 Then
            ' "VFO AB scroll" passes both tests, so FA is stepped first and then FB. Each call
            ' sends its own "FA;FB;". Example: MouseScroll "10" with one notch up calls
            ' CambiaFrequenza("+10", "FA") and then CambiaFrequenza("+10", "FB").
            If Label42.Text = "VFO A scroll" Or Label42.Text = "VFO AB scroll" Then
                CambiaFrequenza("+" & MouseScroll, "FA")
            End If
            If Label42.Text = "VFO B scroll" Or Label42.Text = "VFO AB scroll" Then
                CambiaFrequenza("+" & MouseScroll, "FB")
            End If
        ElseIf e.Delta < 0 Then
            If Label42.Text = "VFO A scroll" Or Label42.Text = "VFO AB scroll" Then
                CambiaFrequenza("-" & MouseScroll, "FA")
            End If
            If Label42.Text = "VFO B scroll" Or Label42.Text = "VFO AB scroll" Then
                CambiaFrequenza("-" & MouseScroll, "FB")
            End If
        End If
    End Sub

    ''' <summary>
    ''' HSproc runs first, then TastoRossoMem. The buttons turn red even when HSproc returned early
    ''' because the port is closed.
    ''' </summary>
    Private Sub HScrollBar16_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar16.Scroll
        On Error Resume Next
        HSproc()
        TastoRossoMem()
    End Sub
    ''' <summary>
    ''' Sets the ForeColor of all four memory buttons to red. Nothing in this code sets them back.
    ''' </summary>
    Private Sub TastoRossoMem()
        On Error Resume Next
        BtMemData.ForeColor = Color.Red
        BtMemPhone.ForeColor = Color.Red
        BtMemData2.ForeColor = Color.Red
        BtMemPhone2.ForeColor = Color.Red
    End Sub
    ''' <summary>
    ''' Sends the scroll bar value as "PL" plus three digits. The port guard comes before the label
    ''' update, so LblPROC only changes while the link is up.
    ''' </summary>
    Private Sub HSproc()
        On Error Resume Next
        Dim Sval As String
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        ' The Integer value is converted to String on assignment, so Len counts its digits.
        Sval = HScrollBar16.Value
        LblPROC.Text = Val(Sval)
        ' Pads to three digits: 7 becomes "007" and 45 becomes "045", giving "PL007;" and
        ' "PL045;". Values with three or more digits are sent as they are.
        If Len(Sval) = 2 Then Sval = "0" & Sval
        If Len(Sval) = 1 Then Sval = "00" & Sval
        Sval = "PL" & Sval
        SafeWrite(Sval & ";")
    End Sub
    ''' <summary>
    ''' Each RadioButton handler runs on every change of Checked, whether the button is being
    ''' checked or cleared, and stores its fixed step. Signed by the wheel handler, these steps
    ''' become the Case labels "+1", "+10" and "+100".
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        On Error Resume Next
        MouseScroll = "1"
    End Sub
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        On Error Resume Next
        MouseScroll = "10"
    End Sub
    Private Sub RadioButton3_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton3.CheckedChanged
        On Error Resume Next
        MouseScroll = "100"
    End Sub

End Class

' Sends Yaesu-style CAT command strings over SerialPort1 to the radio named by IDrtx, from button
' clicks, the mouse wheel and a scrollbar. Most handlers first check that the port is open and
' that Button13 does not read "OFF", then write short ";"-terminated commands. Every frequency
' step button and the wheel go through CambiaFrequenza, which reads FreqA or FreqB, adds the step,
' clamps and zero-pads the result, writes it, then sends FA;FB;. Shared form state includes IDrtx,
' FreqA, FreqB, MouseScroll, IDrtflSub and the mode labels. The sub-receiver filter buttons and
' the antenna buttons skip models listed in their code, and those models get no command.
Imports System
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes NA00; first. For model strings beginning with FTDX101, or equal to FTDX10, it also
    ''' writes RF01;. It then writes one SH width command picked by the main-receiver mode label, in
    ''' a shorter form for FT991 models.
    ''' </summary>
    Private Sub RRF12000A()
        On Error Resume Next
        ' A closed port, or Button13 showing "OFF", counts as no radio link. The Ref tag in the
        ' message tells which control raised it, since this same check is repeated in many
        ' handlers.
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RRF12000A)")
            Exit Sub
        End If
        SerialPort1.Write("NA00;")
        ' Mid(IDrtx, 1, 7) is a prefix test, so any FTDX101 variant matches. FTDX10 must match
        ' exactly.
        If (Mid(IDrtx, 1, 7) = "FTDX101") Or (IDrtx = "FTDX10") Then SerialPort1.Write("RF01;")
        Select Case LblModeMain.Text
            Case "USB", "LSB"
                ' The FT991 prefix test also catches FT991A. These models take SH0 followed by two
                ' digits, while the others take SH00 followed by two digits.
                If (Mid(IDrtx, 1, 5) = "FT991") Then SerialPort1.Write("SH021;") Else SerialPort1.Write("SH0023;")
            Case Else
                If (Mid(IDrtx, 1, 5) = "FT991") Then SerialPort1.Write("SH017;") Else SerialPort1.Write("SH0021;")
        End Select
    End Sub
    ''' <summary>
    ''' Buttons 101, 99, 97, 98 and 96 form one group of sub-receiver filter presets. They write
    ''' RF15 through RF11 and set IDrtflSub to the matching last digit, 5 through 1, before the
    ''' mode-dependent SH1 command.
    ''' </summary>
    Private Sub Button101_Click(sender As Object, e As EventArgs) Handles Button101.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT101)")
            Exit Sub
        End If
        ' The listed models return before anything is written, so neither RF nor SH is sent and
        ' IDrtflSub keeps its previous value.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        Else
            SerialPort1.Write("RF15;")
            IDrtflSub = 5
        End If
        ' Only the exact label texts USB and LSB take the first width. Any other text in
        ' LblModeSub takes the second.
        Select Case LblModeSub.Text
            Case "USB", "LSB"
                SerialPort1.Write("SH1001;")
            Case Else
                SerialPort1.Write("SH1006;")
        End Select
    End Sub
    Private Sub Button99_Click(sender As Object, e As EventArgs) Handles Button99.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT99)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        Else
            SerialPort1.Write("RF14;")
            IDrtflSub = 4
        End If
        Select Case LblModeSub.Text
            Case "USB", "LSB"
                SerialPort1.Write("SH1003;")
            Case Else
                SerialPort1.Write("SH1011;")
        End Select
    End Sub
    Private Sub Button97_Click(sender As Object, e As EventArgs) Handles Button97.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT97)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        Else
            SerialPort1.Write("RF13;")
            IDrtflSub = 3
        End If
        Select Case LblModeSub.Text
            Case "USB", "LSB"
                SerialPort1.Write("SH1006;")
            Case Else
                SerialPort1.Write("SH1013;")
        End Select
    End Sub
    Private Sub Button98_Click(sender As Object, e As EventArgs) Handles Button98.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT98)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            Exit Sub
        Else
            SerialPort1.Write("RF12;")
            IDrtflSub = 2
        End If
        Select Case LblModeSub.Text
            Case "USB", "LSB"
                SerialPort1.Write("SH1020;")
            Case Else
                SerialPort1.Write("SH1018;")
        End Select
    End Sub
    Private Sub Button96_Click(sender As Object, e As EventArgs) Handles Button96.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT96)")
            Exit Sub
        End If
        ' This button also excludes FTX1, unlike the other four presets. For an FTX1, then, RF12
        ' to RF15 are sent but RF11 is not.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        Else
            ' IDrtflSub is set before the write here and after it in the sibling handlers. Under
            ' On Error Resume Next a failing write stops neither order.
            IDrtflSub = 1
            SerialPort1.Write("RF11;")
        End If
        Select Case LblModeSub.Text
            Case "USB", "LSB"
                SerialPort1.Write("SH1023;")
            Case Else
                SerialPort1.Write("SH1021;")
        End Select
    End Sub
    Private Sub Button102_Click(sender As Object, e As EventArgs) Handles Button102.Click
        On Error Resume Next
        CambiaFrequenza("+1", "FA")
    End Sub
    Private Sub Button103_Click(sender As Object, e As EventArgs) Handles Button103.Click
        On Error Resume Next
        CambiaFrequenza("-1", "FA")
    End Sub
    ''' <summary>
    ''' Steps VFO A ("FA") or VFO B ("FB") by the signed amount in UpDw and sends the new frequency
    ''' as a nine-digit FA/FB set command. It then sends bare FA; and FB;, which are read requests
    ''' in the CAT command set.
    ''' </summary>
    Public Sub CambiaFrequenza(UpDw As String, FaFb As String)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTfreq)")
            Exit Sub
        End If
        ' Str(Val(...)) turns the stored frequency into a numeric string. For a non-negative value
        ' Str puts a leading space in front, which Trim removes at a later step.
        Dim vfo As String = ""
        Select Case FaFb
            Case "FA"
                vfo = Str(Val(FreqA))
            Case "FB"
                vfo = Str(Val(FreqB))
        End Select
        ' UpDw must match one of these literals exactly, such as "+1000". Any other text leaves
        ' vfo unchanged, but the unchanged value is still sent below.
        Select Case UpDw
            Case "+1"
                vfo = Str(Val(vfo) + 1)
            Case "-1"
                vfo = Str(Val(vfo) - 1)
            Case "+10"
                vfo = Str(Val(vfo) + 10)
            Case "-10"
                vfo = Str(Val(vfo) - 10)
            Case "+100"
                vfo = Str(Val(vfo) + 100)
            Case "-100"
                vfo = Str(Val(vfo) - 100)
            Case "+500"
                vfo = Str(Val(vfo) + 500)
            Case "-500"
                vfo = Str(Val(vfo) - 500)
            Case "+1000"
                vfo = Str(Val(vfo) + 1000)
            Case "-1000"
                vfo = Str(Val(vfo) - 1000)
            Case "+10000"
                vfo = Str(Val(vfo) + 10000)
            Case "-10000"
                vfo = Str(Val(vfo) - 10000)
            Case "+100000"
                vfo = Str(Val(vfo) + 100000)
            Case "-100000"
                vfo = Str(Val(vfo) - 100000)
            Case "+1000000"
                vfo = Str(Val(vfo) + 1000000)
            Case "-1000000"
                vfo = Str(Val(vfo) - 1000000)
            Case "+10000000"
                vfo = Str(Val(vfo) + 10000000)
            Case "-10000000"
                vfo = Str(Val(vfo) - 10000000)
        End Select
        ' Stripping the leading space makes Len count only the digits. For example, FreqA
        ' "7074000" with "+1000" becomes " 7075000" and then "7075000".
        vfo = Trim(Str(vfo))
        ' The comparison is exact, so "FT991A" falls into the wider 30000 to 469999999 range. Only
        ' "FT991" is capped at 75000000. Assigning an integer here converts it to its digit
        ' string, for example 30000 to "30000".
        If IDrtx <> "FT991" Then
            Select Case Val(vfo)
                Case Is < 30000
                    vfo = 30000
                Case Is > 469999999
                    vfo = 469999999
            End Select
        Else
            Select Case Val(vfo)
                Case Is < 30000
                    vfo = 30000
                Case Is > 75000000
                    vfo = 75000000
            End Select
        End If
        ' Pads on the left to nine characters: RR1 = 9 minus the length. "7075000" (7 chars) gets
        ' two zeros and becomes "007075000". A nine-digit value gets RR1 = 0, so the loop does not
        ' run.
        If Len(vfo) < 10 Then
            Dim RR1, RR2 As Integer
            RR1 = 9 - Len(vfo)
            For RR2 = 1 To RR1
                vfo = "0" & vfo
            Next
        End If
        Select Case FaFb
            Case "FA"
                ' With the example above this writes "FA007075000;". A clamped low value writes
                ' "FA000030000;".
                vfo = "FA" & Trim(vfo) & ";"
                SerialPort1.Write(vfo)
            Case "FB"
                vfo = "FB" & Trim(vfo) & ";"
                SerialPort1.Write(vfo)
        End Select
        ' Sent after every call, including when UpDw matched no case, so both VFOs are asked for
        ' again after each step.
        SerialPort1.Write("FA;FB;")
    End Sub
    Private Sub Button104_Click(sender As Object, e As EventArgs) Handles Button104.Click
        On Error Resume Next
        CambiaFrequenza("+1", "FB")
    End Sub
    Private Sub Button105_Click(sender As Object, e As EventArgs) Handles Button105.Click
        On Error Resume Next
        CambiaFrequenza("-1", "FB")
    End Sub
    Private Sub Button106_Click(sender As Object, e As EventArgs) Handles Button106.Click
        On Error Resume Next
        CambiaFrequenza("+10", "FA")
    End Sub
    Private Sub Button107_Click(sender As Object, e As EventArgs) Handles Button107.Click
        On Error Resume Next
        CambiaFrequenza("-10", "FA")
    End Sub
    Private Sub Button108_Click(sender As Object, e As EventArgs) Handles Button108.Click
        On Error Resume Next
        CambiaFrequenza("+10", "FB")
    End Sub
    Private Sub Button109_Click(sender As Object, e As EventArgs) Handles Button109.Click
        On Error Resume Next
        CambiaFrequenza("-10", "FB")
    End Sub
    Private Sub Button110_Click(sender As Object, e As EventArgs) Handles Button110.Click
        On Error Resume Next
        CambiaFrequenza("+100", "FA")
    End Sub
    Private Sub Button111_Click(sender As Object, e As EventArgs) Handles Button111.Click
        On Error Resume Next
        CambiaFrequenza("-100", "FA")
    End Sub
    Private Sub Button112_Click(sender As Object, e As EventArgs) Handles Button112.Click
        On Error Resume Next
        CambiaFrequenza("+100", "FB")
    End Sub
    Private Sub Button113_Click(sender As Object, e As EventArgs) Handles Button113.Click
        On Error Resume Next
        CambiaFrequenza("-100", "FB")
    End Sub
    Private Sub Button114_Click(sender As Object, e As EventArgs) Handles Button114.Click
        On Error Resume Next
        CambiaFrequenza("+1000", "FA")
    End Sub
    Private Sub Button117_Click(sender As Object, e As EventArgs) Handles Button117.Click
        On Error Resume Next
        CambiaFrequenza("-1000", "FA")
    End Sub
    Private Sub Button115_Click(sender As Object, e As EventArgs) Handles Button115.Click
        On Error Resume Next
        CambiaFrequenza("+1000", "FB")
    End Sub
    Private Sub Button118_Click(sender As Object, e As EventArgs) Handles Button118.Click
        On Error Resume Next
        CambiaFrequenza("-1000", "FB")
    End Sub
    Private Sub Button91_Click(sender As Object, e As EventArgs) Handles Button91.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT91)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        Else
            SerialPort1.Write("AN11;")
        End If
    End Sub
    Private Sub Button90_Click(sender As Object, e As EventArgs) Handles Button90.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT90)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        Else
            SerialPort1.Write("AN12;")
        End If
    End Sub
    Private Sub Button89_Click(sender As Object, e As EventArgs) Handles Button89.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT89)")
            Exit Sub
        End If
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        Else
            SerialPort1.Write("AN13;")
        End If
    End Sub
    Private Sub Button116_Click(sender As Object, e As EventArgs) Handles Button116.Click
        On Error Resume Next
        CambiaFrequenza("+10000", "FA")
    End Sub
    Private Sub Button119_Click(sender As Object, e As EventArgs) Handles Button119.Click
        On Error Resume Next
        CambiaFrequenza("-10000", "FA")
    End Sub
    Private Sub Button120_Click(sender As Object, e As EventArgs) Handles Button120.Click
        On Error Resume Next
        CambiaFrequenza("+10000", "FB")
    End Sub
    Private Sub Button121_Click(sender As Object, e As EventArgs) Handles Button121.Click
        On Error Resume Next
        CambiaFrequenza("-10000", "FB")
    End Sub
    Private Sub Button122_Click(sender As Object, e As EventArgs) Handles Button122.Click
        On Error Resume Next
        CambiaFrequenza("+100000", "FA")
    End Sub
    Private Sub Button123_Click(sender As Object, e As EventArgs) Handles Button123.Click
        On Error Resume Next
        CambiaFrequenza("-100000", "FA")
    End Sub
    Private Sub Button124_Click(sender As Object, e As EventArgs) Handles Button124.Click
        On Error Resume Next
        CambiaFrequenza("+100000", "FB")
    End Sub
    Private Sub Button125_Click(sender As Object, e As EventArgs) Handles Button125.Click
        On Error Resume Next
        CambiaFrequenza("-100000", "FB")
    End Sub
    Private Sub Button126_Click(sender As Object, e As EventArgs) Handles Button126.Click
        On Error Resume Next
        CambiaFrequenza("+1000000", "FA")
    End Sub
    Private Sub Button127_Click(sender As Object, e As EventArgs) Handles Button127.Click
        On Error Resume Next
        CambiaFrequenza("-1000000", "FA")
    End Sub
    Private Sub Button128_Click(sender As Object, e As EventArgs) Handles Button128.Click
        On Error Resume Next
        CambiaFrequenza("+1000000", "FB")
    End Sub
    Private Sub Button129_Click(sender As Object, e As EventArgs) Handles Button129.Click
        On Error Resume Next
        CambiaFrequenza("-1000000", "FB")
    End Sub
    Private Sub Button130_Click(sender As Object, e As EventArgs) Handles Button130.Click
        On Error Resume Next
        CambiaFrequenza("+10000000", "FA")
    End Sub
    Private Sub Button131_Click(sender As Object, e As EventArgs) Handles Button131.Click
        On Error Resume Next
        CambiaFrequenza("-10000000", "FA")
    End Sub
    Private Sub Button132_Click(sender As Object, e As EventArgs) Handles Button132.Click
        On Error Resume Next
        CambiaFrequenza("+10000000", "FB")
    End Sub
    Private Sub Button133_Click(sender As Object, e As EventArgs) Handles Button133.Click
        On Error Resume Next
        CambiaFrequenza("-10000000", "FB")
    End Sub
    'Mouse Wheel 
    Private Sub Form1_MouseWheel(sender As Object, e As MouseEventArgs) Handles MyBase.MouseWheel
        ' Unlike the buttons, the wheel quits silently with no message when the port is closed or
        ' Button13 reads "OFF".
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then Exit Sub
        ' A Delta of zero matches neither branch and sends nothing.
        If e.Delta > 0 Then
            ' MouseScroll gets a + or - prefix and must form one of the UpDw literals
            ' CambiaFrequenza accepts. "VFO AB scroll" makes two separate calls, so both VFOs step
            ' and the FA;FB; reads are sent twice.
            If Label42.Text = "VFO A scroll" Or Label42.Text = "VFO AB scroll" Then CambiaFrequenza("+" & MouseScroll, "FA")
            If Label42.Text = "VFO B scroll" Or Label42.Text = "VFO AB scroll" Then CambiaFrequenza("+" & MouseScroll, "FB")
        ElseIf e.Delta < 0 Then
            If Label42.Text = "VFO A scroll" Or Label42.Text = "VFO AB scroll" Then CambiaFrequenza("-" & MouseScroll, "FA")
            If Label42.Text = "VFO B scroll" Or Label42.Text = "VFO AB scroll" Then CambiaFrequenza("-" & MouseScroll, "FB")
        End If
    End Sub


    ''' <summary>
    ''' TastoRossoMem runs after HSproc even when HSproc returned early because the port was closed.
    ''' </summary>
    Private Sub HScrollBar16_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar16.Scroll
        On Error Resume Next
        HSproc()
        TastoRossoMem()
    End Sub
    ''' <summary>
    ''' Turns the text of the four memory buttons red. It checks no port state and sends nothing.
    ''' </summary>
    Private Sub TastoRossoMem()
        On Error Resume Next
        BtMemData.ForeColor = Color.Red
        BtMemPhone.ForeColor = Color.Red
        BtMemData2.ForeColor = Color.Red
        BtMemPhone2.ForeColor = Color.Red
    End Sub
    Private Sub HSproc()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or (Button13.Text = "OFF") Then Exit Sub
        Dim CmdOut As String
        ' The Integer value converts implicitly to its digit string, so Len counts digits.
        Dim scroll As String = HScrollBar16.Value
        CmdOut = scroll
        LblPROC.Text = Val(CmdOut)
        ' Pads to three digits, so 7 gives "PL007;" and 45 gives "PL045;". Values with three or
        ' more digits are sent as they are.
        If Len(CmdOut) = 2 Then CmdOut = "0" & CmdOut
        If Len(CmdOut) = 1 Then CmdOut = "00" & CmdOut
        CmdOut = "PL" & CmdOut
        SerialPort1.Write(CmdOut & ";")
    End Sub
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        On Error Resume Next
        ' With "1", wheel notches produce "+1" and "-1", which both match step cases in
        ' CambiaFrequenza.
        MouseScroll = "1"
    End Sub
End Class

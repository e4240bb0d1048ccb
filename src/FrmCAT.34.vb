' CAT reply parser of the main form: CatParseCommand receives the complete replies ("FA014074000;")
' that SerialPort1_DataReceived (FrmCATold2.vb) cuts from the radio stream, on the UI thread, and
' shows them in the fields and controls the rest of the form reads.
' Sliders are set through .Value only: every slider handler of the form is a Scroll handler, which
' does not run when the value is set from code. The three radio-button groups whose CheckedChanged
' handlers write to the radio (APF width, PROC type, PROC speed) are set with their handlers detached.
Partial Public Class FrmCAT

    Private catTxB As Boolean = False          ' last FT reply: TX on VFO B / SUB
    Private catSplitOn As Boolean = False      ' last ST reply: split on
    Private catSwrAlarm As Boolean = False     ' the SWR alarm has fired and waits for a low reading

    Private Sub CatParseCommand(cmds As List(Of String))
        On Error Resume Next
        If cmds Is Nothing Then Exit Sub
        ' Replies are ignored while CAT is off (Spegni leaves the port open).
        If Button13.Text = "OFF" Then Exit Sub
        For Each c As String In cmds
            CatParseOne(c)
        Next
    End Sub

    Private Sub CatParseOne(reply As String)
        On Error Resume Next
        If reply Is Nothing Then Exit Sub
        Dim r As String = reply.Trim()
        If r.Length < 2 Then Exit Sub
        If Not r.EndsWith(";") Then r &= ";"
        Dim s As String = r.Substring(0, r.Length - 1).Trim()
        If s.Length = 0 Then Exit Sub

        Dim isMenu As Boolean = s.StartsWith("EX")
        ' Button3_Click keeps Button3 disabled while it reads the menu. Mono also disables the form (and so reads
        ' Button3 as disabled) while any message box is open: that is not a dump.
        Dim menuDump As Boolean = Enabled AndAlso Not Button3.Enabled

        ' CAT monitor (CMD tab): every reply with "ALL CAT", else only the command typed in TxtCAT.
        If TabPage3.Visible AndAlso Not (menuDump AndAlso isMenu) Then
            Dim flt As String = UCase(Trim(TxtCAT.Text)).TrimEnd(";"c)
            If CbScrollCMD.Checked OrElse (flt <> "" AndAlso s.StartsWith(flt)) Then CatLog(r)
        End If

        ' FLD tab: a reply that starts with a TxtCat box's command goes into the matching result box.
        For i As Integer = 1 To CatBox.Count
            Dim k As TextBox = TryCast(CatBox(i), TextBox)
            If k IsNot Nothing AndAlso i <= CatBoxResult.Count Then
                Dim key As String = UCase(Trim(k.Text)).TrimEnd(";"c)
                Dim res As TextBox = TryCast(CatBoxResult(i), TextBox)
                If key <> "" AndAlso res IsNot Nothing AndAlso s.StartsWith(key) AndAlso res.Text <> r Then res.Text = r
            End If
        Next

        If s = "?" Then
            Label271.Text = CStr((CatNum(Label271.Text) + 1) Mod 100).PadLeft(2, "0"c)
            Exit Sub
        End If

        ' The menu dump ends when the first reply to a later poll arrives after its flags are cleared.
        If menuDump AndAlso Not isMenu AndAlso MenuEX = 0 AndAlso xxMnu = "" Then Button3.Enabled = True

        If s.Length < 3 Then Exit Sub
        Dim rest As String = s.Substring(2)
        Dim d As String = rest.Substring(0, 1)                  ' first parameter digit
        Dim p As String = rest.Substring(1)                     ' the rest after it
        Dim p1 As Integer = CatNum(Strings.Left(p, 1))                   ' second parameter digit
        Select Case s.Substring(0, 2)
            Case "ID" : CatId(rest)
            Case "FA" : CatFreq(True, rest)
            Case "FB" : CatFreq(False, rest)
            Case "IF" : CatInfo(False, rest)
            Case "OI" : CatInfo(True, rest)
            Case "MD" : If p.Length >= 1 Then CatMode(d = "1", p.Substring(0, 1))
            Case "TX" : StatoTX = CatNum(d) : AggiornaStatoPTT()
            Case "MX" : StatoMX = CatNum(d) : AggiornaStatoPTT()
            Case "FT" : CatTxVfo(d = "1" OrElse d = "3")
            Case "ST" : catSplitOn = (d <> "0") : CatSplitShow()
            Case "VS"
                CatOn(Button32, d = "0") : CatOn(Button80, d = "0")
                CatOn(Button33, d = "1") : CatOn(Button81, d = "1")
            Case "FR"
                If rest.Length >= 2 Then
                    VFOA = rest.Substring(0, 1) : VFOB = rest.Substring(1, 1)
                    BTrxA.BackColor = If(VFOA = "0", Color.Lime, Color.Gainsboro)
                    BTrxB.BackColor = If(VFOB = "0", Color.Lime, Color.Gainsboro)
                End If
            Case "RM" : CatMeter(d, p)
            Case "PC" : CatPower(rest)
            Case "AG" : CatLevel(p, If(d = "0", HScrollBarVolA, HScrollBarVolB), If(d = "0", LblAFmain, LblAFsub))
            Case "RG" : CatLevel(p, If(d = "0", VScrollBarRFA, VScrollBarRFB), If(d = "0", LblMainRF, LblSubRF))
            Case "SQ" : CatLevel(p, If(d = "0", VScrollBarSQA, VScrollBarSQB), If(d = "0", LblMainSQ, LblSubSQ))
            Case "AO" : CatLevel(rest, HScrollBar2, LblAMC)
            Case "MG" : CatLevel(rest, HScrollBar6, LblMG)
            Case "PL" : CatLevel(rest, HScrollBar16, LblPROC)
            Case "NB"
                Dim nb As Button = If(d = "0", Button67, Button88)
                CatOn(nb, p1 <> 0) : nb.Text = If(p1 <> 0, "NB ON", "NB OFF")
            Case "NL" : CatLevel(p, If(d = "0", HScrollBar3, HScrollBar11), Nothing)
            Case "BP" : CatNotch(d, p)
            Case "CO" : CatContour(d, p)
            Case "NR" : CatToggle(If(d = "0", Button79, Button84), "DNR", p1 <> 0)
            Case "RL" : CatLevel(p, If(d = "0", HScrollBar7, HScrollBar8), Nothing)
            Case "BC" : CatToggle(If(d = "0", Button78, Button83), "DNF", p1 <> 0)
            Case "GT" : CatAgc(d = "1", p1)
            Case "SH"
                If p.Length >= 2 Then CatLevel(p.Substring(p.Length - 2), If(d = "0", HScrollBar17, HScrollBar20), Nothing)
            Case "IS" : CatShift(d, p)
            Case "NA" : CatOn(If(d = "0", BtnNarrMain, BtnNarrSub), p1 <> 0)
            Case "RA" : CatAtt(d, p1)
            Case "PA" : CatIpo(d, p1)
            Case "AC" : CatToggle(Button69, "ATU", CatNum(Strings.Right(rest, 1)) <> 0)
            Case "VX" : CatToggle(Button41, "VOX", d <> "0")
            Case "PR" : CatToggle(If(d = "0", Button77, Button82), If(d = "0", "PROC", "EQ"), p1 <> 0)
            Case "ML"
                If d = "0" Then CatOn(BtMoni, CatNum(p) <> 0) Else CatLevel(p, HScrollBar23, Label163)
            Case "KS"
                CatLevel(rest, HScrollBar42, Nothing) : Label182.Text = CatNum(rest) & " wpm"
            Case "KP"
                CatLevel(rest, HScrollBar47, Nothing) : Label224.Text = (CatNum(rest) * 10 + 300) & "Hz"
            Case "BI" : CatOn(Button158, d <> "0")
            Case "FS"
                If d = "0" OrElse d = "1" Then CatOn(Button143, d = "1") Else CatOn(Button144, d = "3")
            Case "AN" : CatAnt(d, p1)
            Case "RF" : CatRoofing(d, p1)
            Case "MS" : CatMeterSelect(rest)
            Case "CF"
                ' CFx0 0 rx tx 000: clarifier on/off (CFx01...: offset, only for the FLD tab)
                If rest.Length >= 5 AndAlso rest.Substring(1, 2) = "00" Then
                    If d = "0" Then BtClarifier.Text = CatClar(rest.Substring(3, 1), rest.Substring(4, 1))
                    If d = "1" Then BtClarifierSub.Text = CatClar(rest.Substring(3, 1), rest.Substring(4, 1))
                End If
            Case "BY"
                CatShowBusy(LblBusy, d <> "0")
                If p.Length >= 1 Then CatShowBusy(LblBusySub, p.Substring(0, 1) <> "0")
            Case "VT"
                CatOn(If(d = "0", Button156, Button159), p.Length >= 1 AndAlso p.Substring(0, 1) <> "0")
                If p.Length >= 4 AndAlso CatDigits(p.Substring(p.Length - 3)) Then
                    CatLevel(p.Substring(p.Length - 3), If(d = "0", HScrollBar43, HScrollBar44), If(d = "0", Label183, Label202))
                End If
            Case "SS" : CatScope(rest)
            Case "KM" : CatKeyerMem(d, p)
            Case "EM" : CatTextMem(rest)
            Case "EX" : CatMenu(rest, menuDump)
        End Select
    End Sub

    ' ---------------------------------------------------------------- helpers

    Private Function CatNum(t As String) As Integer
        Dim v As Integer = 0
        If t Is Nothing Then Return 0
        t = t.Trim()
        If t.StartsWith("+") Then t = t.Substring(1)
        Integer.TryParse(t, Globalization.NumberStyles.AllowLeadingSign, Globalization.CultureInfo.InvariantCulture, v)
        Return v
    End Function

    Private Function CatDigits(t As String) As Boolean
        If String.IsNullOrEmpty(t) Then Return False
        For Each ch As Char In t
            If Not Char.IsDigit(ch) Then Return False
        Next
        Return True
    End Function

    Private Sub CatLog(line As String)
        On Error Resume Next
        If RichTextBox1.TextLength > 200000 Then RichTextBox1.Text = RichTextBox1.Text.Substring(100000)
        RichTextBox1.AppendText(line & vbCrLf)
        RichTextBox1.SelectionLength = 0
        RichTextBox1.SelectionStart = RichTextBox1.Text.Length
        RichTextBox1.ScrollToCaret()
    End Sub

    ' Slider (HScrollBar/VScrollBar) to a value kept inside the range the user can reach.
    Private Sub CatBar(bar As ScrollBar, v As Integer)
        If bar Is Nothing Then Exit Sub
        Dim top As Integer = Math.Max(bar.Minimum, bar.Maximum - bar.LargeChange + 1)
        v = Math.Max(bar.Minimum, Math.Min(top, v))
        If bar.Value <> v Then bar.Value = v
    End Sub

    Private Sub CatBar(pb As ProgressBar, v As Integer)
        If pb Is Nothing Then Exit Sub
        v = Math.Max(pb.Minimum, Math.Min(pb.Maximum, v))
        If pb.Value <> v Then pb.Value = v
    End Sub

    ' A 3-digit (or 2-digit) value read back into a slider and its value label.
    Private Sub CatLevel(t As String, bar As ScrollBar, lbl As Label)
        If Not CatDigits(t) Then Exit Sub
        Dim v As Integer = CatNum(t)
        CatBar(bar, v)
        If lbl IsNot Nothing Then lbl.Text = CStr(v)
    End Sub

    ' Red fore colour marks a function as on; the click handlers send the opposite state.
    Private Sub CatOn(b As Button, isOn As Boolean)
        Dim c As Color = If(isOn, Color.Red, Color.Black)
        If b.ForeColor <> c Then b.ForeColor = c
    End Sub

    Private Sub CatToggle(b As Button, name As String, isOn As Boolean)
        CatOn(b, isOn)
        b.Text = name & If(isOn, " on", " off")
    End Sub

    Private Sub CatShowBusy(lbl As Label, busy As Boolean)
        lbl.Text = If(busy, "BUSY", "STBY")
        lbl.ForeColor = If(busy, Color.Lime, Color.DimGray)
    End Sub

    ' Item i of a list of captions, or the fallback when i is outside it.
    Private Function CatItem(i As Integer, fallback As String, ParamArray items() As String) As String
        If i < 0 OrElse i >= items.Length Then Return fallback
        Return items(i)
    End Function

    Private Function CatClar(rx As String, tx As String) As String
        If rx = "1" AndAlso tx = "1" Then Return "CLR RTX"
        If rx = "1" Then Return "CLR RX"
        If tx = "1" Then Return "CLR TX"
        Return "CLR OFF"
    End Function

    ' ---------------------------------------------------------------- model, frequency, mode, VFO

    Private Sub CatId(code As String)
        If code.Length < 4 Then Exit Sub
        code = code.Substring(0, 4)
        Dim model As String
        Select Case code
            Case "0681" : model = "FTDX101D"
            Case "0682" : model = "FTDX101MP"
            Case "0761" : model = "FTDX10"
            Case "0800" : model = "FT710"
            Case "0570" : model = "FT991"
            Case "0670" : model = "FT991A"
            Case "0840" : model = "FTX1"
            Case Else : model = "ID" & code            ' unknown model: polled with the common commands only
        End Select
        IDrtx = model
        If LblDMP.Text <> model Then LblDMP.Text = model
    End Sub

    ' FA/FB: 9 digits in Hz. FrequenzaTXx (9 digits; antenna, split, repeater tab, EXT1 feed) and
    ' FrequenzaTXx2 (EXT2 feed: 8 digits when Chk8chr2 asks for the old format); FrequenzaTXxwifi for
    ' the WiFi antenna switch.
    Private Sub CatFreq(isA As Boolean, v As String)
        If v.Length < 6 OrElse Not CatDigits(v) Then Exit Sub
        v = If(v.Length < 9, v.PadLeft(9, "0"c), v.Substring(v.Length - 9))
        Dim f8 As String = v.Substring(1)
        Dim n As Long = 0
        Long.TryParse(v, n)
        Dim txt As String = If(isA, "A: ", "B: ") & n.ToString("#,##0", Globalization.CultureInfo.InvariantCulture).Replace(","c, "."c)
        Dim lbl As Label
        If isA Then
            FreqA = v : FrequenzaTXAwifi = v
            FrequenzaTXA = v : FrequenzaTXA2 = If(Chk8chr2.Checked, f8, v)
            lbl = LblQrgA
        Else
            FreqB = v : FrequenzaTXBwifi = v
            FrequenzaTXB = v : FrequenzaTXB2 = If(Chk8chr2.Checked, f8, v)
            lbl = LblQrgB
        End If
        If lbl.Text <> txt Then
            lbl.Text = txt                                      ' TextChanged runs the WiFi antenna logic
            If ChkAntMain.Checked Then AutoAntenna()            ' ANT1-3 follow a frequency label change
        End If
        ' The EXT ports get the TX VFO's frequency (only MAIN with "TX freq. to CAT" unchecked).
        If isA = (catTxB AndAlso ChkCatFreq.Checked) Then Exit Sub
        CatSplitter()
    End Sub

    ' EXT1/EXT2 frequency feed. MandaSPE sends FrequenzaTXx as it is, so for the old 8-character
    ' format (Chk8chr) it gets the last 8 digits for this call only.
    Private Sub CatSplitter()
        Dim useB As Boolean = catTxB AndAlso ChkCatFreq.Checked
        If String.IsNullOrEmpty(If(useB, FrequenzaTXB, FrequenzaTXA)) Then Exit Sub
        Dim keep As String = MAINSUB, fa As String = FrequenzaTXA, fb As String = FrequenzaTXB
        If Not ChkCatFreq.Checked Then MAINSUB = "0"
        If Chk8chr.Checked Then
            If Len(fa) = 9 Then FrequenzaTXA = fa.Substring(1)
            If Len(fb) = 9 Then FrequenzaTXB = fb.Substring(1)
        End If
        MandaSPE()
        FrequenzaTXA = fa : FrequenzaTXB = fb
        MandaEXP2()
        MAINSUB = keep
    End Sub

    ' IF/OI: mem(3) freq(9) clar(5) rxclar txclar mode vfo ctcss 00 shift
    Private Sub CatInfo(isSub As Boolean, rest As String)
        If rest.Length < 20 Then Exit Sub
        Dim t As String = CatClar(rest.Substring(17, 1), rest.Substring(18, 1))
        If isSub Then BtClarifierSub.Text = t Else BtClarifier.Text = t
        CatMode(isSub, rest.Substring(19, 1))
    End Sub

    Private Function CatModeName(c As String) As String
        Select Case UCase(c)
            Case "1" : Return "LSB"
            Case "2" : Return "USB"
            Case "3" : Return "CW-U"
            Case "4" : Return "FM"
            Case "5" : Return "AM"
            Case "6" : Return "RTTY-L"
            Case "7" : Return "CW-L"
            Case "8" : Return "DATA-L"
            Case "9" : Return "RTTY-U"
            Case "A" : Return "DATA-FM"
            Case "B" : Return "FM-N"
            Case "C" : Return "DATA-U"
            Case "D" : Return "AM-N"
            Case "E" : Return If(Mid(IDrtx, 1, 5) = "FT991", "C4FM", "PSK")
            Case "F" : Return "D-FM-N"
        End Select
        Return ""
    End Function

    Private Sub CatMode(isSub As Boolean, c As String)
        Dim name As String = CatModeName(c)
        If name = "" Then Exit Sub
        If isSub Then
            ModeXB = name : LastSubMode = UCase(c)
            If LblModeSub.Text <> name Then LblModeSub.Text = name
        Else
            ModeX = name : LastMainMode = UCase(c)
            If LblModeMain.Text <> name Then LblModeMain.Text = name
            ' SPLIT+n offset by main mode: CW 1/2 kHz, RTTY 2/4 kHz, phone and others 5/10 kHz (x2 = ChkSplit).
            Dim x2 As Boolean = ChkSplit.Checked
            Dim cap As String
            Select Case name
                Case "CW-U", "CW-L" : cap = If(x2, "SPLIT+2", "SPLIT+1")
                Case "RTTY-L", "RTTY-U" : cap = If(x2, "SPLIT+4", "SPLIT+2")
                Case Else : cap = If(x2, "SPLIT+10", "SPLIT+5")
            End Select
            If Button171.Text <> cap Then Button171.Text = cap
        End If
    End Sub

    ' FT: 0/2 = TX on VFO A (MAIN), 1/3 = TX on VFO B (SUB).
    Private Sub CatTxVfo(txB As Boolean)
        Dim changed As Boolean = (txB <> catTxB) OrElse MAINSUB Is Nothing
        catTxB = txB
        MAINSUB = If(txB, "1", "0")
        MAINSUBWiFi = If(txB, 1, 0)
        LastSplit = MAINSUB
        ' A colour change runs Button_BackColorChanged (FA;FB; and the antenna logic).
        Dim a As Color = If(txB, Color.Gainsboro, Color.Red)
        Dim b As Color = If(txB, Color.Red, Color.Gainsboro)
        If BTtxA.BackColor <> a Then BTtxA.BackColor = a
        If BTtxB.BackColor <> b Then BTtxB.BackColor = b
        CatSplitShow()
        AggiornaStatoPTT()
        If changed AndAlso ChkCatFreq.Checked Then CatSplitter()
    End Sub

    ' Button170 red = split (ST on, or TX on B as the TX buttons show it); off also clears SPLIT+n green.
    Private Sub CatSplitShow()
        If catSplitOn OrElse catTxB Then
            If Button170.ForeColor <> Color.Red Then Button170.ForeColor = Color.Red
        Else
            If Button170.ForeColor <> Color.Black Then Button170.ForeColor = Color.Black
            If Button171.ForeColor <> Color.Black Then Button171.ForeColor = Color.Black
        End If
    End Sub

    ' ---------------------------------------------------------------- meters

    Private Sub CatMeter(n As String, t As String)
        If t.Length < 3 OrElse Not CatDigits(t.Substring(0, 3)) Then Exit Sub
        Dim raw As Integer = Math.Min(255, CatNum(t.Substring(0, 3)))
        Dim pct As Integer = raw * 100 \ 255
        Dim inv As Globalization.CultureInfo = Globalization.CultureInfo.InvariantCulture
        Select Case n
            Case "1", "2"
                Dim st As String
                If raw <= 130 Then
                    st = "S " & (raw * 9.0 / 130).ToString("0.0", inv)
                Else
                    st = "S9+" & CInt((raw - 130) * 60 / 125)
                End If
                If n = "1" Then
                    LblS1.Text = st : LblS11.Text = st : CatBar(PBs1, pct) : CatBar(PB1, pct)
                Else
                    LblS2.Text = st : LblS22.Text = st : CatBar(PBs2, pct) : CatBar(PB2, pct)
                End If
            Case "3"
                LblCOMP.Text = (raw * 30 \ 255) & "db" : CatBar(PBcomp, pct)
            Case "4"
                LblALC.Text = CStr(pct) : CatBar(PBalc, pct)
            Case "5"
                Dim full As Integer = 100
                If IDrtx = "FTDX101MP" Then full = 200
                If IDrtx = "FTX1" AndAlso LastPower.StartsWith("1") Then full = 10
                Dim w As String = CInt(raw * full / 255) & " W"
                LblPO.Text = w : LblPower.Text = w : CatBar(PBpo, pct)
            Case "6"
                Dim swr As Double = CatSwr(raw)
                LblSWR.Text = swr.ToString("0.0", inv) : CatBar(PBswr, pct)
                CatSwrCheck(swr)
            Case "7"
                Dim amp As Double = raw * 25.0 / 255
                LblID.Text = amp.ToString("0.0", inv) & " A" : CatBar(PBid, CInt(amp))
            Case "8"
                Dim volt As Double = raw * 18.0 / 255
                LblVDD.Text = volt.ToString("0.0", inv) & " V" : CatBar(PBvdd, raw * 60 \ 255)
            Case "9"
                ' Temperature: polled only on the FTDX101 (Timer1), read by the high-temperature power-off.
                If Mid(IDrtx, 1, 7) <> "FTDX101" Then Exit Sub
                HTemp = pct
                LblTEMP.Text = If(Gradi = "F", CInt(pct * 9 / 5 + 32) & " °F", pct & " °C")
                CatBar(PBtemp, pct)
        End Select
    End Sub

    ' Raw SWR meter (0-255) to SWR, piecewise linear.
    Private Function CatSwr(raw As Integer) As Double
        Dim x() As Integer = {0, 26, 52, 89, 126, 173, 236, 255}
        Dim y() As Double = {1.0, 1.2, 1.5, 2.0, 3.0, 4.0, 5.0, 9.9}
        For i As Integer = 1 To x.Length - 1
            If raw <= x(i) Then Return y(i - 1) + (y(i) - y(i - 1)) * (raw - x(i - 1)) / (x(i) - x(i - 1))
        Next
        Return 9.9
    End Function

    ' SWR alarm (CFG): SWR > 2.8 on two readings in a row. CbSWR: beep, red power label and the
    ' "DETECTED HI-SWR" button (cleared by Button76/Label13/the power slider), TX button shows "SWR!".
    ' CbSWRpwr: power and the data/RPORT audio levels to their minimum, once per alarm.
    Private Sub CatSwrCheck(swr As Double)
        If swr <= 2.8 Then
            SWR_Count = 0 : catSwrAlarm = False
            Exit Sub
        End If
        SWR_Count += 1
        If SWR_Count < 2 Then Exit Sub
        If CbSWR.Checked AndAlso (StatoTX <> 0 OrElse StatoMX <> 0) Then Button72.Text = "SWR!"
        If catSwrAlarm Then Exit Sub
        catSwrAlarm = True
        If CbSWR.Checked Then
            Label13.Text = "HI-SWR!"
            Label13.ForeColor = Color.Black
            Label13.BackColor = Color.Red
            Button76.Visible = True
            Button76.BringToFront()
            Beep(1200, 300)
        End If
        If CbSWRpwr.Checked Then
            SafeWrite(If(IDrtx = "FTX1", "PC2005;", "PC005;"))
            SafeWrite("PC;")
            CatBar(HScrollBar1, HScrollBar1.Minimum)
            HScrollBar22.Value = HScrollBar22.Minimum : HSdata()
            HScrollBar21.Value = HScrollBar21.Minimum : HSRport()
        End If
    End Sub

    ' MS: FTDX101 x = meter 1 (0 PO, 1 COMP, 2 TEMP), y = meter 2 (0 ALC, 1 VDD, 2 ID, 3 SWR);
    ' FTDX10/FT710 x = the meter (0 PO .. 5 SWR). The FTX1 meter-1 buttons send MeterSW1 & "n;"
    ' (FrmCAT.7.vb:370ff), so for the FTX1 MeterSW1 holds the "MS" prefix with the first digit.
    Private Sub CatMeterSelect(t As String)
        If t.Length < 1 Then Exit Sub
        Dim x As String = t.Substring(0, 1)
        Dim y As String = If(t.Length >= 2, t.Substring(1, 1), "0")
        MeterSW1 = If(IDrtx = "FTX1", "MS" & x, x)
        MeterSW2 = y
        Dim i As Integer = CatNum(x), j As Integer = CatNum(y)
        If IDrtx = "FTDX101D" OrElse IDrtx = "FTDX101MP" Then
            Label33.Text = CatItem(i, Label33.Text, "PO", "COMP", "TEMP")
            Label34.Text = CatItem(j, Label34.Text, "ALC", "VDD", "ID", "SWR")
        ElseIf IDrtx = "FTDX10" OrElse IDrtx = "FT710" Then
            Label34.Text = CatItem(i, Label34.Text, "PO", "COMP", "ALC", "VDD", "ID", "SWR")
        End If
    End Sub

    ' ---------------------------------------------------------------- transmitter and receiver controls

    Private Sub CatPower(t As String)
        If t.Length < 3 OrElse Not CatDigits(t) Then Exit Sub
        LastPower = t                                          ' FrmTune restores "PC" & LastPower
        Dim w As Integer = CatNum(t.Substring(t.Length - 3))
        CatBar(HScrollBar1, w)
        LblPwr.Text = CStr(w)
    End Sub

    ' BPxy nnn: y 0 = notch on/off, 1 = notch frequency (slider x 10 Hz).
    Private Sub CatNotch(side As String, t As String)
        If t.Length < 4 OrElse Not CatDigits(t) Then Exit Sub
        Dim v As Integer = CatNum(t.Substring(1))
        If t.Substring(0, 1) = "0" Then
            If side = "0" Then
                CatOn(Button65, v <> 0)
            Else
                CatOn(Button86, v <> 0) : Button86.Text = If(v <> 0, "NOTCH On", "NOTCH off")
            End If
        ElseIf side = "0" Then
            CatBar(HScrollBar4, v)
        Else
            CatBar(HScrollBar12, v) : Label12.Text = v * 10 & "Hz"
        End If
    End Sub

    ' COxy nnnn: y 0 = contour on/off, 1 = contour frequency in Hz, 2 = APF on/off.
    Private Sub CatContour(side As String, t As String)
        If t.Length < 5 OrElse Not CatDigits(t) Then Exit Sub
        Dim v As Integer = CatNum(t.Substring(1))
        Select Case t.Substring(0, 1)
            Case "0" : CatOn(If(side = "0", Button66, Button87), v <> 0)
            Case "1"
                CatBar(If(side = "0", HScrollBar10, HScrollBar15), v \ 10)
                If side = "0" Then LblCONT.Text = v & "Hz" Else LblCont2.Text = v & "Hz"
            Case "2" : CatOn(If(side = "0", Button134, Button142), v <> 0)
        End Select
    End Sub

    Private Sub CatAgc(isSub As Boolean, v As Integer)
        ' GTx: 0 off, 1 fast, 2 mid, 3 slow, 4-6 auto
        Dim bs() As Button = If(isSub, New Button() {BtAGCfast2, BtAGCmid2, BtAGCslow2, BtAGCauto2}, New Button() {BtAGCfast1, BtAGCmid1, BtAGCslow1, BtAGCauto1})
        Dim sel As Integer = If(v >= 4, 4, v)
        For i As Integer = 0 To 3
            CatOn(bs(i), sel = i + 1)
        Next
    End Sub

    ' ISx [0] +nnnn: the shift slider sends 60 - Hz/20 below centre and 61 + Hz/20 above it.
    Private Sub CatShift(side As String, t As String)
        Dim k As Integer = t.IndexOfAny({"+"c, "-"c})
        If k < 0 OrElse t.Length < k + 5 OrElse Not CatDigits(t.Substring(k + 1, 4)) Then Exit Sub
        Dim hz As Integer = CatNum(t.Substring(k, 5))
        Dim v As Integer = If(hz < 0, 60 - (-hz) \ 20, If(hz = 0, 60, 61 + hz \ 20))
        CatBar(If(side = "0", HScrollBar18, HScrollBar19), v)
    End Sub

    ' RA/PA: the captions name the current step; the click handlers send the next one.
    Private Sub CatAtt(side As String, v As Integer)
        If side = "0" Then
            If Mid(IDrtx, 1, 5) = "FT991" Then
                Button73.Text = If(v <> 0, "AT-12db", "ATT A")
            Else
                Button73.Text = CatItem(v, Button73.Text, "ATT A", "-6db A", "-12db A", "-18db A")
            End If
        Else
            Button34.Text = CatItem(v, Button34.Text, "ATT B", "-6db B", "-12db B", "-18db B")
        End If
    End Sub

    Private Sub CatIpo(side As String, v As Integer)
        If v < 0 OrElse v > 2 Then Exit Sub
        Dim n As String = CatItem(v, "IPO", "IPO", "AMP1", "AMP2")
        If side = "0" Then
            Button75.Text = n & " A" : LblIpo.Text = n
        Else
            Button71.Text = n & " B" : LblIpoSub.Text = n
        End If
    End Sub

    ' ANxn: the red button is the antenna in use (the monitor click sends the next one).
    Private Sub CatAnt(side As String, v As Integer)
        If v < 1 OrElse v > 3 Then Exit Sub
        If side = "0" Then
            CatOn(Button155, v = 1) : CatOn(Button154, v = 2) : CatOn(Button153, v = 3)
            CatOn(Button74, v = 1) : CatOn(Button63, v = 2) : CatOn(Button40, v = 3)
            LblAnt.Text = "ANT" & v
        Else
            CatOn(Button152, v = 1) : CatOn(Button151, v = 2) : CatOn(Button150, v = 3)
            CatOn(Button91, v = 1) : CatOn(Button90, v = 2) : CatOn(Button89, v = 3)
            LblAntSub.Text = "ANT" & v
        End If
    End Sub

    ' RFxn roofing filter: 1 = 12k, 2 = 3k, 3 = 1.2k, 4 = 600 Hz, 5 = 300 Hz.
    Private Sub CatRoofing(side As String, v As Integer)
        If v < 1 OrElse v > 5 Then Exit Sub
        Dim bs() As Button = If(side = "0", New Button() {Button100, Button94, Button95, Button93, Button92}, New Button() {Button96, Button98, Button97, Button99, Button101})
        For i As Integer = 0 To 4
            CatOn(bs(i), v = i + 1)
        Next
        If side = "1" Then IDrtflSub = v
    End Sub

    ' SSxy...: 04/14 waterfall level (slider = level x 2), 06/16 display code for the monitor clicks,
    ' 08 HOLD, 00/10 sweep speed step.
    Private Sub CatScope(t As String)
        If t.Length < 3 Then Exit Sub
        Dim side As String = t.Substring(0, 1)
        Dim v As String = t.Substring(2)
        Dim mine As Boolean = If(side = "0", Button32.ForeColor = Color.Red OrElse Mid(IDrtx, 1, 7) <> "FTDX101", Button33.ForeColor = Color.Red)
        Select Case t.Substring(1, 1)
            Case "4"
                Dim lv As Double
                If mine AndAlso Double.TryParse(v, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, lv) Then CatBar(HScrollBar48, CInt(lv * 2))
            Case "6" : If mine Then ClickMonitorSS = v.Substring(0, 1)
            Case "8" : If side = "0" Then CatOn(Button1, v.Substring(0, 1) = "1")
            Case "0" : If mine AndAlso CatDigits(v.Substring(0, 1)) Then IDspeed = CatNum(v.Substring(0, 1))
        End Select
    End Sub

    ' ---------------------------------------------------------------- memories and menu

    Private Sub CatKeyerMem(n As String, text As String)
        Dim box As TextBox
        Select Case n
            Case "1" : box = TxtKM1
            Case "2" : box = TxtKM2
            Case "3" : box = TxtKM3
            Case "4" : box = TxtKM4
            Case "5" : box = TxtKM5
            Case Else : Exit Sub
        End Select
        box.Text = text.TrimEnd()
        If TabPage3.Visible Then CatLog("KM" & n & " => " & text.TrimEnd())
    End Sub

    ' EMnn text: RTTY (01-05) / PSK (11-15) memory. Timer7 resends the pending entry until this reply
    ' sets receivedResponse; the next entry is sent from here, and SendCommand ends the list.
    Private Sub CatTextMem(t As String)
        If t.Length < 2 Then Exit Sub
        Dim code As String = "EM" & t.Substring(0, 2)
        If Not Timer7.Enabled OrElse currentCommands Is Nothing Then Exit Sub
        If currentCommandIndex >= currentCommands.Length OrElse currentCommands(currentCommandIndex) <> code Then Exit Sub
        CatLog(code & " => " & t.Substring(2).TrimEnd())
        receivedResponse = True
        currentCommandIndex += 1
        SendCommand()
        If currentCommandIndex >= currentCommands.Length Then
            currentCommandIndex = 0
            MenuRTTY = 0
        End If
    End Sub

    ' EXaabbcc value (FT991: EXnnn value). During the menu dump every reply is listed as
    ' "EXaabbcc => value" for the export; otherwise the menu items the form shows are refreshed.
    Private Sub CatMenu(t As String, menuDump As Boolean)
        Dim n As Integer = If(Mid(IDrtx, 1, 5) = "FT991", 3, 6)
        If t.Length < n OrElse Not CatDigits(t.Substring(0, n)) Then Exit Sub
        Dim code As String = t.Substring(0, n)
        Dim v As String = t.Substring(n).Trim()
        If menuDump Then
            ' Button3_Click appends its end line once the requests are written; replies that arrive
            ' later still go above it.
            Dim mk As Integer = RichTextBox1.Text.LastIndexOf("---MENU END---")
            If mk < 0 Then
                CatLog("EX" & code & " => " & v)
            Else
                RichTextBox1.Select(mk, 0)
                RichTextBox1.SelectedText = "EX" & code & " => " & v & vbLf
            End If
            Exit Sub
        End If
        If v = "" Then Exit Sub
        Dim k As Integer = CatNum(v)

        Dim m As String = IDrtx
        If Mid(m, 1, 7) = "FTDX101" Then m = "DX101"
        If Mid(m, 1, 5) = "FT991" Then m = "991"

        ' EQ / processor EQ sliders HScrollBar24..41.
        Dim bar As Integer = 0
        Dim nn As Integer = CatNum(Strings.Right(code, 2))
        Select Case m
            Case "DX101" : If code.StartsWith("0303") AndAlso nn >= 3 AndAlso nn <= 20 Then bar = nn + 21
            Case "FTDX10", "FT710" : If code.StartsWith("0303") AndAlso nn >= 2 AndAlso nn <= 19 Then bar = nn + 22
            Case "FTX1" : If code.StartsWith("0304") AndAlso nn >= 2 AndAlso nn <= 19 Then bar = nn + 22
            Case "991" : If CatNum(code) >= 119 AndAlso CatNum(code) <= 136 Then bar = CatNum(code) - 95
        End Select
        If bar > 0 Then
            Dim eq() As HScrollBar = {HScrollBar24, HScrollBar25, HScrollBar26, HScrollBar27, HScrollBar28, HScrollBar29,
                HScrollBar30, HScrollBar31, HScrollBar32, HScrollBar33, HScrollBar34, HScrollBar35,
                HScrollBar36, HScrollBar37, HScrollBar38, HScrollBar39, HScrollBar40, HScrollBar41}
            CatBar(eq(bar - 24), k)
            ' Its value label (Label184..201) in the form its Scroll handler computes: frequency "OFF" or
            ' " 700Hz" (band offsets 0/600/1400 Hz), level "+03"/"-04", width "05".
            Dim i As Integer = bar - 24, v2 As Integer = eq(i).Value
            Select Case i Mod 3
                Case 0 : v = If(v2 = 0, "OFF", Str(v2 * 100 + {0, 600, 1400}((i \ 3) Mod 3)) & "Hz")
                Case 1 : v = If(v2 < 0, "-", "+") & Math.Abs(v2).ToString("00")
                Case 2 : v = v2.ToString("00")
            End Select
            TabPage9.Controls("Label" & (184 + i)).Text = v
            Exit Sub
        End If

        Select Case m & "/" & code
            Case "DX101/030205", "FTDX10/030204", "FT710/030201", "FTX1/030301", "991/114"    ' notch width
                CatOn(Button64, k <> 0)
                If m = "DX101" OrElse m = "FTDX10" Then CatOn(Button85, k <> 0)
            Case "DX101/030203", "FTDX10/030203", "FT710/030203", "FTX1/030306", "991/113"    ' contour width
                CatBar(HScrollBar9, k) : CatBar(HScrollBar14, k)
                LblCntWdt.Text = CStr(k).PadLeft(2, "0"c) : LblCntWdt2.Text = LblCntWdt.Text
            Case "DX101/030202", "FTDX10/030202", "FT710/030205", "FTX1/030305", "991/112"    ' contour level
                CatBar(HScrollBar5, k) : CatBar(HScrollBar13, k)
                LblCntLev.Text = If(k < 0, "-", "+") & Math.Abs(k).ToString("00") : LblCntLev2.Text = LblCntLev.Text
            Case "DX101/030201", "FTDX10/030201", "991/111"                                   ' APF width
                CatPick(k, RbApf0, RbApf1, RbApf2)
            Case "DX101/010411", "FTDX10/010413", "FT710/010411", "FTX1/010411", "991/073"    ' data out level
                CatLevel(v, HScrollBar22, Label139)
                If m = "991" Then CatLevel(v, HScrollBar21, Label140)
            Case "DX101/010415", "FTDX10/010417", "FT710/010412", "FTX1/010414"               ' RPORT gain
                CatLevel(v, HScrollBar21, Label140)
            Case "DX101/020111", "FTDX10/020113", "FT710/020116", "FTX1/020115", "991/056"    ' break-in semi/full
                CatOn(Button157, k <> 0)
            Case "DX101/030107", "FTDX10/030104", "FT710/030102", "FTX1/030102"               ' front knob RF/SQL
                BtnVRrfSQ.Text = CatItem(k, BtnVRrfSQ.Text, "RF GAIN", "SQUELCH", "RF/SQ FM")
            Case "DX101/030301"                                                             ' PROC type
                CatPick(k, RadioButton5, RadioButton6)
            Case "DX101/030302", "FTDX10/030301", "FT710/030301", "FTX1/030401"               ' PROC speed
                CatPick(k, RadioButton7, RadioButton8, RadioButton9)
        End Select
    End Sub

    ' Checks radio button number k of a group with the group's CheckedChanged handlers detached,
    ' so the read-back does not write the setting to the radio again.
    Private Sub CatPick(k As Integer, ParamArray rbs() As RadioButton)
        If k < 0 OrElse k >= rbs.Length OrElse rbs(k).Checked Then Exit Sub
        RemoveHandler RbApf0.CheckedChanged, AddressOf RbApf0_CheckedChanged
        RemoveHandler RbApf1.CheckedChanged, AddressOf RbApf1_CheckedChanged
        RemoveHandler RbApf2.CheckedChanged, AddressOf RbApf2_CheckedChanged
        RemoveHandler RadioButton5.CheckedChanged, AddressOf RadioButton5_CheckedChanged
        RemoveHandler RadioButton6.CheckedChanged, AddressOf RadioButton6_CheckedChanged
        RemoveHandler RadioButton7.CheckedChanged, AddressOf RadioButton7_CheckedChanged
        RemoveHandler RadioButton8.CheckedChanged, AddressOf RadioButton8_CheckedChanged
        RemoveHandler RadioButton9.CheckedChanged, AddressOf RadioButton9_CheckedChanged
        rbs(k).Checked = True
        AddHandler RbApf0.CheckedChanged, AddressOf RbApf0_CheckedChanged
        AddHandler RbApf1.CheckedChanged, AddressOf RbApf1_CheckedChanged
        AddHandler RbApf2.CheckedChanged, AddressOf RbApf2_CheckedChanged
        AddHandler RadioButton5.CheckedChanged, AddressOf RadioButton5_CheckedChanged
        AddHandler RadioButton6.CheckedChanged, AddressOf RadioButton6_CheckedChanged
        AddHandler RadioButton7.CheckedChanged, AddressOf RadioButton7_CheckedChanged
        AddHandler RadioButton8.CheckedChanged, AddressOf RadioButton8_CheckedChanged
        AddHandler RadioButton9.CheckedChanged, AddressOf RadioButton9_CheckedChanged
    End Sub

    ' Mono's SerialPort never raises DataReceived: on Mono this thread raises it for SerialPort1
    ' while the port holds unread bytes, as Windows does from its own thread.
    Private serialPoll As Threading.Thread

    Private Sub StartSerialPoll(sender As Object, e As EventArgs) Handles MyBase.HandleCreated
        If Type.GetType("Mono.Runtime") Is Nothing OrElse serialPoll IsNot Nothing Then Exit Sub
        serialPoll = New Threading.Thread(
            Sub()
                Do Until IsDisposed
                    Try
                        If SerialPort1.IsOpen AndAlso SerialPort1.BytesToRead > 0 Then SerialPort1_DataReceived(SerialPort1, Nothing)
                    Catch
                    End Try
                    Threading.Thread.Sleep(20)
                Loop
            End Sub) With {.IsBackground = True}
        serialPoll.Start()
    End Sub

End Class

' Event handlers and polling routines that drive a radio over SerialPort1 by writing
' semicolon-terminated CAT text commands, with the exact commands chosen from the model string in
' IDrtx. Each handler that writes first checks that SerialPort1 is open and that Button13 does not
' read OFF. Each runs under On Error Resume Next, so a failing write is skipped and the writes
' after it still go out. RichiestaComandi sends one polling cycle of read queries tailored per
' model, advances the Label248 counter and then calls RichiestaEQ for the equalizer or contour
' queries. Button handlers send single set commands, sometimes followed by a bare query; scroll
' bars turn their value into zero-padded numeric parameters.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Uses Button69's fore color as the current state: red sends AC000, any other color sends
    ''' AC001. In both cases the bare AC; that follows asks the radio to report the setting back.
    ''' </summary>
    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        On Error Resume Next
        ' Shared guard: VB's Or evaluates both sides, and either a closed port or Button13 reading
        ' OFF shows the message and sends nothing. The Ref tag in the text identifies which
        ' control raised it.
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT69)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If

        If Button69.ForeColor = Color.Red Then
            SerialPort1.Write("AC000;")
            SerialPort1.Write("AC;")
        Else
            SerialPort1.Write("AC001;")
            SerialPort1.Write("AC;")
        End If
    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT68)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Only the FTX1 model gets AC003; every other model, including an unrecognised one, gets
        ' AC002. Both are followed by the same AC; read-back.
        If IDrtx <> "FTX1" Then
            SerialPort1.Write("AC002;")
        Else
            SerialPort1.Write("AC003;")
        End If
        SerialPort1.Write("AC;")
    End Sub

    Private Sub Button74_Click(sender As Object, e As EventArgs) Handles Button74.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT74)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' The listed models return silently without any message, so AN01 is written only for
        ' models outside this list, such as the FTDX101 variants handled in RichiestaComandi.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        SerialPort1.Write("AN01;")
    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT63)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Same model exclusion as Button74; only the parameter AN02 differs.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        SerialPort1.Write("AN02;")
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT40)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Same model exclusion again, here for AN03.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Exit Sub
        End If
        SerialPort1.Write("AN03;")
    End Sub

    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click
        ' Delegates entirely to MonitorIPO; this handler does no port check of its own.
        MonitorIPO()
    End Sub

    ''' <summary>
    ''' One polling cycle: writes a burst of read queries and reads no replies here, then bumps the
    ''' Label248 cycle counter and chains into RichiestaEQ.
    ''' </summary>
    Private Sub RichiestaComandi()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            Exit Sub
        End If
        ' Each of these four conditions skips the whole cycle, including the counter update and
        ' RichiestaEQ: Button72 showing TX or colored red, MenuEX equal to 1, or xxMnu equal to
        ' "EX".
        If Button72.Text = "TX" Then Exit Sub
        If Button72.BackColor = Color.Red Then Exit Sub
        If MenuEX = 1 Then Exit Sub
        If xxMnu = "EX" Then Exit Sub

        ' During detection only the identification query is sent, because the rest of the query
        ' set depends on IDrtx.
        If LblDMP.Text = "DETECT RTX" Then
            SerialPort1.Write("ID;")
        Else
            SerialPort1.Write("AI1;")
            SerialPort1.Write("FA;")
            SerialPort1.Write("FB;")
            SerialPort1.Write("IF;")
            SerialPort1.Write("OI;")
            SerialPort1.Write("MD0;")
            ' Comparing the first five characters excludes both FT991 and FT991A with one test;
            ' for example Mid("FT991A", 1, 5) gives "FT991".
            If Mid(IDrtx, 1, 5) <> "FT991" Then
                SerialPort1.Write("ST;")
                SerialPort1.Write("MD1;")
                SerialPort1.Write("CF001;")
                SerialPort1.Write("CF101;")
                SerialPort1.Write("CF000;")
                SerialPort1.Write("CF100;")
                SerialPort1.Write("VS;")
                SerialPort1.Write("AO;")
            End If
            ' The Then branch is intentionally empty: FT710 and FTX1 skip the RT and BY queries,
            ' and every other model gets them.
            If IDrtx = "FT710" Or IDrtx = "FTX1" Then
            Else
                SerialPort1.Write("RT;")
                SerialPort1.Write("BY;")
            End If
            SerialPort1.Write("MS;")
            SerialPort1.Write("FT;")
            SerialPort1.Write("XT;")
            SerialPort1.Write("PC;")
            SerialPort1.Write("PR0;")
            SerialPort1.Write("PR1;")
            SerialPort1.Write("AC;")
            SerialPort1.Write("NB0;")
            SerialPort1.Write("PA0;")
            SerialPort1.Write("VX;")
            SerialPort1.Write("TX;")
            SerialPort1.Write("KP;")
            SerialPort1.Write("SQ0;")
            SerialPort1.Write("RG0;")
            SerialPort1.Write("AG0;")
            SerialPort1.Write("BP00;")
            SerialPort1.Write("BP01;")
            SerialPort1.Write("CO00;")
            SerialPort1.Write("CO01;")
            SerialPort1.Write("CO02;")
            SerialPort1.Write("CO03;")
            If LblDMP.Text = "DETECT RTX" Then
                SerialPort1.Write("PS;")
            End If
            SerialPort1.Write("PA0;")
            SerialPort1.Write("GT0;")
            SerialPort1.Write("PL;")
            SerialPort1.Write("MG;")
            SerialPort1.Write("SH0;")
            SerialPort1.Write("IS0;")
            SerialPort1.Write("BC0;")
            SerialPort1.Write("RA0;")
            SerialPort1.Write("NR0;")
            SerialPort1.Write("RL0;")
            SerialPort1.Write("NL0;")
            SerialPort1.Write("BI;")
            SerialPort1.Write("FS;")
            SerialPort1.Write("ML0;")
            SerialPort1.Write("ML1;")
            SerialPort1.Write("KS;")

            ' Model-specific extras. An IDrtx that matches no case gets only the common queries
            ' above.
            Select Case IDrtx
                Case "FTDX101D", "FTDX101MP"
                    SerialPort1.Write("EX030205;") ' AGC  FAST
                    SerialPort1.Write("EX030203;") 'AGC FILTER HI
                    SerialPort1.Write("EX030204;") 'AGC 3SEC Delay
                    SerialPort1.Write("EX030201;") 'AGC  SLOW
                    SerialPort1.Write("EX010411;") 'NB1 WIDTH 300us
                    SerialPort1.Write("EX010415;") 'NB1 WIDTH 30ms
                    SerialPort1.Write("EX030103;") 'SSB Short
                    SerialPort1.Write("EX020111;") 'REC Step 100Hz
                    SerialPort1.Write("EX030107;")
                    SerialPort1.Write("EX010110;") 'ACC Fixed
                    SerialPort1.Write("NB1;")

                    SerialPort1.Write("AN0;")
                    SerialPort1.Write("AN1;")
                    SerialPort1.Write("RA1;")
                    SerialPort1.Write("NR1;")
                    SerialPort1.Write("AG1;")
                    SerialPort1.Write("BC1;")
                    SerialPort1.Write("BP10;")
                    SerialPort1.Write("BP11;")
                    SerialPort1.Write("CO10;")
                    SerialPort1.Write("CO11;")
                    SerialPort1.Write("CO12;")
                    SerialPort1.Write("CO13;")
                    SerialPort1.Write("PA1;")
                    SerialPort1.Write("GT1;")
                    SerialPort1.Write("SH1;")
                    SerialPort1.Write("IS1;")
                    SerialPort1.Write("RL1;")
                    SerialPort1.Write("VT0;")
                    SerialPort1.Write("VT1;")
                    SerialPort1.Write("FR;")
                    SerialPort1.Write("PA1;")
                    SerialPort1.Write("SQ1;")
                    SerialPort1.Write("RG1;")

                    SerialPort1.Write("SS00;")
                    SerialPort1.Write("SS01;")
                    SerialPort1.Write("SS02;")
                    SerialPort1.Write("SS03;")
                    SerialPort1.Write("SS04;")
                    SerialPort1.Write("SS05;")
                    SerialPort1.Write("SS06;")
                    SerialPort1.Write("SS07;")
                    SerialPort1.Write("SS08;")
                    SerialPort1.Write("SS10;")
                    SerialPort1.Write("SS11;")
                    SerialPort1.Write("SS22;") 'BFO ADJ AM
                    SerialPort1.Write("SS13;")
                    SerialPort1.Write("SS14;")
                    SerialPort1.Write("SS15;")
                    SerialPort1.Write("SS16;")
                    SerialPort1.Write("SS17;")
                    SerialPort1.Write("SS18;")

                    ' RoofingFilter works as a once-only latch: the RF queries go out on the first
                    ' cycle while it is 0, and setting it to 1 stops them on later cycles.
                    If RoofingFilter = 0 Then
                        SerialPort1.Write("RF0;")
                        SerialPort1.Write("RF1;")
                        SerialPort1.Write("RF0;")
                        SerialPort1.Write("RF1;")
                        RoofingFilter = 1
                    End If

                Case "FTDX10"
                    SerialPort1.Write("EX010112;")
                    SerialPort1.Write("EX010413;")
                    SerialPort1.Write("EX010417;")
                    SerialPort1.Write("EX020113;")
                    SerialPort1.Write("EX030204;")
                    SerialPort1.Write("EX030203;")
                    SerialPort1.Write("EX030201;")
                    SerialPort1.Write("EX030104;")
                    SerialPort1.Write("SS00;")
                    SerialPort1.Write("SS01;")
                    SerialPort1.Write("SS02;")
                    SerialPort1.Write("SS03;")
                    SerialPort1.Write("SS04;")
                    SerialPort1.Write("SS05;")
                    SerialPort1.Write("SS06;")
                    SerialPort1.Write("SS07;")
                    SerialPort1.Write("SS08;")
                    SerialPort1.Write("VS;")
                    SerialPort1.Write("AO;")
                    ' Same latch as the FTDX101 branch, but only RF0 is queried here, twice.
                    If RoofingFilter = 0 Then
                        SerialPort1.Write("RF0;")
                        SerialPort1.Write("RF0;")
                        RoofingFilter = 1
                    End If
                Case "FT710"
                    SerialPort1.Write("EX010113;")
                    SerialPort1.Write("EX010411;")
                    SerialPort1.Write("EX010412;")
                    SerialPort1.Write("EX010413;")
                    SerialPort1.Write("EX010415;")
                    SerialPort1.Write("EX010416;")
                    SerialPort1.Write("EX020116;")
                    SerialPort1.Write("EX030102;")
                    SerialPort1.Write("EX030301;")
                    SerialPort1.Write("EX030304;")
                    SerialPort1.Write("EX030305;")
                    SerialPort1.Write("EX030306;")
                    SerialPort1.Write("SS00;")
                    SerialPort1.Write("SS01;")
                    SerialPort1.Write("SS02;")
                    SerialPort1.Write("SS03;")
                    SerialPort1.Write("SS04;")
                    SerialPort1.Write("SS05;")
                    SerialPort1.Write("SS06;")
                    SerialPort1.Write("SS07;")

                ' Several FTX1 menu numbers match FT710's, but the set differs: EX010414 and
                ' EX020115 replace FT710's others, and EX010112 comes last.
                Case "FTX1"
                    SerialPort1.Write("EX030301;")
                    SerialPort1.Write("EX030304;")
                    SerialPort1.Write("EX030305;")
                    SerialPort1.Write("EX030306;")
                    SerialPort1.Write("EX010411;")
                    SerialPort1.Write("EX010412;")
                    SerialPort1.Write("EX010414;")
                    SerialPort1.Write("EX020115;")
                    SerialPort1.Write("EX030102;")
                    SerialPort1.Write("SS00;")
                    SerialPort1.Write("SS01;")
                    SerialPort1.Write("SS02;")
                    SerialPort1.Write("SS03;")
                    SerialPort1.Write("SS04;")
                    SerialPort1.Write("SS05;")
                    SerialPort1.Write("SS06;")
                    SerialPort1.Write("SS07;")
                    SerialPort1.Write("EX010112;")

                Case "FT991", "FT991A"
                    ' The FT991 family uses three-digit EX menu numbers, whereas the other models
                    ' use six-digit forms.
                    SerialPort1.Write("EX056;")
                    SerialPort1.Write("EX111;")
                    SerialPort1.Write("EX110;")
            End Select

            ' Two-digit wrap-around counter: "41" becomes "42", and "99" gives 100, which becomes
            ' "00". If Label248 does not parse as an integer, Resume Next skips the assignment and
            ' the label keeps its text.
            Label248.Text = If(Integer.Parse(Label248.Text) + 1 = 100, "00", (String.Format("{0:00}", (Integer.Parse(Label248.Text) + 1) Mod 100)))
            ' Lets UI events queued during the burst, such as clicks and repaints, run before
            ' RichiestaEQ sends its own burst.
            System.Windows.Forms.Application.DoEvents()
            RichiestaEQ()
        End If
    End Sub
    ''' <summary>
    ''' Queries equalizer or contour menu entries, but only while TabPage9 is visible and detection
    ''' has finished. It is called at the end of each RichiestaComandi cycle.
    ''' </summary>
    Private Sub RichiestaEQ()
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            Exit Sub
        End If

        ' The first two branches are deliberate no-ops. A hidden tab or detection mode skips all
        ' writes but still reaches the DoEvents at the end.
        If TabPage9.Visible = False Then
        ElseIf LblDMP.Text = "DETECT RTX" Then
        Else
            Select Case IDrtx
                Case "FT991", "FT991A"
                    ' For the FT991 family, the 18 queries EX119 through EX136 are concatenated
                    ' into one Write call instead of one call each.
                    SerialPort1.Write("EX119;EX120;EX121;EX122;EX123;EX124;EX125;EX126;EX127;EX128;EX129;EX130;EX131;EX132;EX133;EX134;EX135;EX136;")
                ' FTDX10 and FT710 share the same 19 entries, EX030301 through EX030319.
                Case "FTDX10", "FT710"
                    SerialPort1.Write("EX030301;") 'MIC EQ LO F 100
                    SerialPort1.Write("EX030302;") ' 200
                    SerialPort1.Write("EX030303;") ' 300
                    SerialPort1.Write("EX030304;") ' 400
                    SerialPort1.Write("EX030305;") 'MIC EQ LO gain
                    '
                    SerialPort1.Write("EX030306;") 'MIC EQ MID F
                    SerialPort1.Write("EX030307;") ' 500
                    SerialPort1.Write("EX030308;") ' 700
                    SerialPort1.Write("EX030309;") ' 1000
                    SerialPort1.Write("EX030310;") 'MIC EQ MID gain
                    '
                    SerialPort1.Write("EX030311;") 'MIC EQ HI F
                    SerialPort1.Write("EX030312;") ' 1500
                    SerialPort1.Write("EX030313;") ' 2000
                    SerialPort1.Write("EX030314;") ' 3000

                    SerialPort1.Write("EX030315;")
                    SerialPort1.Write("EX030316;")
                    SerialPort1.Write("EX030317;")
                    SerialPort1.Write("EX030318;")
                    SerialPort1.Write("EX030319;")

                ' FTX1 reads 19 entries with the same item numbers under the EX0304 prefix instead
                ' of EX0303.
                Case "FTX1"
                    SerialPort1.Write("EX030401;")
                    SerialPort1.Write("EX030402;")
                    SerialPort1.Write("EX030403;")
                    SerialPort1.Write("EX030404;")
                    SerialPort1.Write("EX030405;")
                    SerialPort1.Write("EX030406;")
                    SerialPort1.Write("EX030407;")
                    SerialPort1.Write("EX030408;")
                    SerialPort1.Write("EX030409;")
                    SerialPort1.Write("EX030410;")
                    SerialPort1.Write("EX030411;")
                    SerialPort1.Write("EX030412;")
                    SerialPort1.Write("EX030413;")
                    SerialPort1.Write("EX030414;")
                    SerialPort1.Write("EX030415;")
                    SerialPort1.Write("EX030416;")
                    SerialPort1.Write("EX030417;")
                    SerialPort1.Write("EX030418;")
                    SerialPort1.Write("EX030419;")

                ' The FTDX101 variants read 20 entries, EX030301 through EX030320, grouped in
                ' fours by the inline labels.
                Case "FTDX101D", "FTDX101MP"
                    'CONTOUR FREQUENCY LOW
                    SerialPort1.Write("EX030301;")
                    SerialPort1.Write("EX030302;")
                    SerialPort1.Write("EX030303;")
                    SerialPort1.Write("EX030304;")
                    'CONTOUR+LEVEL
                    SerialPort1.Write("EX030305;")
                    SerialPort1.Write("EX030306;")
                    SerialPort1.Write("EX030307;")
                    SerialPort1.Write("EX030308;")
                    'CONTOUR BW
                    SerialPort1.Write("EX030309;")
                    SerialPort1.Write("EX030310;")
                    SerialPort1.Write("EX030311;")
                    SerialPort1.Write("EX030312;")
                    'CONTOUR FREQUENCY HI
                    SerialPort1.Write("EX030313;")
                    SerialPort1.Write("EX030314;")
                    SerialPort1.Write("EX030315;")
                    SerialPort1.Write("EX030316;")
                    'CONTOUR+LEVEL
                    SerialPort1.Write("EX030317;")
                    SerialPort1.Write("EX030318;")
                    SerialPort1.Write("EX030319;")
                    SerialPort1.Write("EX030320;")
            End Select

        End If
        ' Runs on every call that passes the port check, even when the tab or detection test sent
        ' nothing.
        System.Windows.Forms.Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Same fore-color toggle as Button69: red sends VX0, otherwise VX1. No read-back query
    ''' follows.
    ''' </summary>
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT41)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        If Button41.ForeColor = Color.Red Then
            SerialPort1.Write("VX0;")
        Else
            SerialPort1.Write("VX1;")
        End If
    End Sub

    Private Sub Button73_Click(sender As Object, e As EventArgs) Handles Button73.Click
        On Error Resume Next
        ' Delegates entirely to MonitorATT without a port check here.
        MonitorATT()
    End Sub

    ''' <summary>
    ''' Sends the scroll value as a three-digit field after AG0 and mirrors it into LblAFmain. For
    ''' example 5 gives "005" and AG0005;, 42 gives "042" and AG0042;, and 255 gives AG0255;.
    ''' </summary>
    Private Sub HScrollBarVolA_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBarVolA.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HSvolA)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim volume As String
        ' Assigning the Integer to a String stores its decimal digits, so Len below counts digits.
        volume = HScrollBarVolA.Value
        LblAFmain.Text = Int(volume)
        Dim vol As String
        vol = volume
        ' The two checks pad in stages: a one-digit value gets "00", a two-digit value gets "0",
        ' and three digits are left untouched, so the field is at least three characters.
        If Len(vol) < 2 Then vol = "00" & vol
        If Len(vol) < 3 Then vol = "0" & vol
        vol = "AG0" & vol
        SerialPort1.Write(vol & ";")

    End Sub
    ''' <summary>
    ''' Identical to HScrollBarVolA, but with the AG1 prefix and LblAFsub as the label.
    ''' </summary>
    Private Sub HScrollBarVolB_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBarVolB.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HSvolB)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim volume As String
        volume = HScrollBarVolB.Value
        LblAFsub.Text = Int(volume)
        Dim vol As String
        vol = volume
        If Len(vol) < 2 Then vol = "00" & vol
        If Len(vol) < 3 Then vol = "0" & vol
        vol = "AG1" & vol
        SerialPort1.Write(vol & ";")

    End Sub

    Private Sub Button86_Click(sender As Object, e As EventArgs) Handles Button86.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT86)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' Rejects FT991, FT991A, FTDX10 and FT710 with a message; FTX1 is not in this list and
        ' proceeds.
        If IDrtx = "FT991" Or IDrtx = "FT991A" Or IDrtx = "FTDX10" Or IDrtx = "FT710" Then
            MsgBox("NOT AVAILABLE ON FTDX10 and FT991/991A!", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' A red fore color is read as notch on, so the click sends BP10000. Otherwise the button
        ' is marked red with an On caption, and BP10001 is sent.
        If Button86.ForeColor = Color.Red Then
            Button86.Text = "NOTCH off"
            SerialPort1.Write("BP10000;")
        Else
            Button86.ForeColor = Color.Red
            Button86.Text = "NOTCH On"
            SerialPort1.Write("BP10001;")
        End If
    End Sub

    ''' <summary>
    ''' Sends whatever CAT command the user typed into TxtCatTX.
    ''' </summary>
    Private Sub TxtCatTXtx_Click(sender As Object, e As EventArgs) Handles TxtCatTXtx.Click
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:TXcatTX)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        ' While Trial is "0", no command is sent. Instead the form drops its always-on-top state
        ' so that FrmRegister, prefilled with MemoKey1, can come to the front.
        If Trial = "0" Then
            MsgBox("DEMO/TRIAL" & vbCrLf & vbCrLf & "THANKS For REGISTER!", MsgBoxStyle.OkOnly)
            ChkOnTop.Checked = False
            Me.TopMost = False
            FrmRegister.TxtCode.Text = MemoKey1

            FrmRegister.Show()
            FrmRegister.BringToFront()
            Exit Sub
        End If
        ' Length is checked on the untrimmed text, before Trim is applied below.
        If Len(TxtCatTX.Text) < 2 Then
            MsgBox("Write at least the 2 first CAT characters command!", MsgBoxStyle.Exclamation)

            Exit Sub
        End If

        ' Appends the terminating semicolon only if it is missing and upper-cases the whole
        ' string. For example "fa" becomes "FA;", and "ag0100;" becomes "AG0100;".
        If Mid(Trim(TxtCatTX.Text), Len(Trim(TxtCatTX.Text)), 1) = ";" Then
            SerialPort1.Write(UCase(Trim(TxtCatTX.Text)))
        Else
            SerialPort1.Write(UCase(Trim(TxtCatTX.Text) & ";"))
        End If
    End Sub

    Private Sub CbScrollSPE_CheckedChanged(sender As Object, e As EventArgs) Handles CbScrollSPE.CheckedChanged
        On Error Resume Next
        ' The box cannot stay checked unless SerialPort2 or SerialPort3 is open. Clearing Checked
        ' raises this event again, which then does nothing because the box is unchecked.
        If Not SerialPort2.IsOpen And Not SerialPort3.IsOpen Then
            If CbScrollSPE.Checked = True Then
                MsgBox("EXT1 or EXT2 > COM PORT Not OPEN!", MsgBoxStyle.OkOnly)
                CbScrollSPE.Checked = False
            End If
        End If
    End Sub

    Private Sub CbSWR_CheckedChanged(sender As Object, e As EventArgs) Handles CbSWR.CheckedChanged
        On Error Resume Next
        ' Any change of CbSWR, whether checked or unchecked, paints Button50 red.
        Button50.ForeColor = Color.Red
    End Sub


    ''' <summary>
    ''' Sends the value as a two-digit field after RL0: 7 gives "07" and RL007;, and 35 gives
    ''' RL035;. Unlike the AG handlers, it pads only to two digits and updates no label.
    ''' </summary>
    Private Sub HScrollBar7_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar7.Scroll
        On Error Resume Next
        If Not SerialPort1.IsOpen Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS7)", MsgBoxStyle.OkOnly)
            Exit Sub
        End If
        Dim volume As String
        Dim vol As String
        volume = HScrollBar7.Value
        vol = volume
        If Len(vol) < 2 Then vol = "0" & vol
        vol = "RL0" & vol
        SerialPort1.Write(vol & ";")

    End Sub

End Class

' Drives FM repeater split channels on a radio over the CAT serial link, plus a scanner that steps
' through them and four buttons that switch preset panels. Each of five channel slots has RX and
' TX frequency boxes and a tone combo. A slot button or a scan tick turns these into padded
' frequency strings and a three-character tone code and passes them to CanaliRipetitori, which
' writes the command sequence to SerialPort1; CodiceCTCss then adds the tone-mode commands chosen
' by BtChCTCSS's caption. Scan state is shared through Timer4, the Xtimer counter, LblCH and
' BtChScan's fore colour, and FermaScanner or EsciFMScanner reset all four together. Slot settings
' round-trip through fileCH.ini under AppPath2.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the registration prompt when Trial is "0": it unchecks ChkCATactive, pre-fills
    ''' FrmRegister's code box with MemoKey1 and brings that form forward. It repeats the Trial test
    ''' itself, so a call when Trial holds anything else does nothing.
    ''' </summary>
    Private Sub VersioneTrial()
        On Error Resume Next
        If Trial = "0" Then
            ChkCATactive.Checked = False
            MsgBox("DEMO/TRIAL" & vbNewLine & vbNewLine & "THANKS FOR REGISTER!")
            FrmRegister.TxtCode.Text = MemoKey1
            FrmRegister.Show()
            FrmRegister.BringToFront()
        End If
    End Sub

    '******* FM Repeater
    Private Sub BtMrtx1_Click(sender As Object, e As EventArgs) Handles BtMrtx1.Click
        ' Slot 1's button reaches CanaleCH1 with no Trial test, unlike slots 2 to 5. FermaScanner
        ' runs afterwards so that a running scan stops and does not retune away from the slot just
        ' chosen.
        CanaleCH1()
        FermaScanner()
    End Sub

    Private Sub CanaleCH1()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CH1)")
            Exit Sub
        End If

        ' The leading "0" and the three appended zeros scale the typed number by 1000 and widen
        ' it. For example, RX text 145600 becomes "0145600000" and is sent as "FA0145600000;".
        Dim FreqChA As String = Trim("0" & TxtRxCH1.Text & "000")
        Dim FreqChB As String = Trim("0" & TxtTxCH1.Text & "000")
        ' Only the first three characters of the combo text are kept, so entries must begin with
        ' the three-digit tone number. For example, "012 xx" gives "012", while an empty combo
        ' gives "" and "CN00;" is sent.
        Dim FreqCTCss As String = Trim(Mid(CmbCodeCH1.Text, 1, 3))
        CanaliRipetitori(FreqChA, FreqChB, FreqCTCss)
    End Sub

    ''' <summary>
    ''' Slots 2 to 5 test Trial here and again inside their CanaleCH routine, because the scan timer
    ''' calls those routines directly.
    ''' </summary>
    Private Sub BtMrtx2_Click(sender As Object, e As EventArgs) Handles BtMrtx2.Click
        If Trial = "0" Then
            VersioneTrial()
        Else
            CanaleCH2()
            FermaScanner()
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as CanaleCH1, with an added Trial stop. Any change to the frequency
    ''' or tone string format has to be made in all five CanaleCH routines.
    ''' </summary>
    Private Sub CanaleCH2()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CH2)")
            Exit Sub
        End If
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        Dim FreqChA As String = Trim("0" & TxtRxCH2.Text & "000")
        Dim FreqChB As String = Trim("0" & TxtTxCH2.Text & "000")
        Dim FreqCTCss As String = Trim(Mid(CmbCodeCH2.Text, 1, 3))
        CanaliRipetitori(FreqChA, FreqChB, FreqCTCss)
    End Sub

    Private Sub BtMrtx3_Click(sender As Object, e As EventArgs) Handles BtMrtx3.Click
        If Trial = "0" Then
            VersioneTrial()
        Else
            CanaleCH3()
            FermaScanner()
        End If
    End Sub

    Private Sub CanaleCH3()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CH3)")
            Exit Sub
        End If
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        Dim FreqChA As String = Trim("0" & TxtRxCH3.Text & "000")
        Dim FreqChB As String = Trim("0" & TxtTxCH3.Text & "000")
        Dim FreqCTCss As String = Trim(Mid(CmbCodeCH3.Text, 1, 3))
        CanaliRipetitori(FreqChA, FreqChB, FreqCTCss)
    End Sub

    Private Sub BtMrtx4_Click(sender As Object, e As EventArgs) Handles BtMrtx4.Click
        If Trial = "0" Then
            VersioneTrial()
        Else
            CanaleCH4()
            FermaScanner()
        End If
    End Sub

    Private Sub CanaleCH4()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CH4)")
            Exit Sub
        End If
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        Dim FreqChA As String = Trim("0" & TxtRxCH4.Text & "000")
        Dim FreqChB As String = Trim("0" & TxtTxCH4.Text & "000")
        Dim FreqCTCss As String = Trim(Mid(CmbCodeCH4.Text, 1, 3))
        CanaliRipetitori(FreqChA, FreqChB, FreqCTCss)
    End Sub

    Private Sub BtMrtx5_Click(sender As Object, e As EventArgs) Handles BtMrtx5.Click
        If Trial = "0" Then
            VersioneTrial()
        Else
            CanaleCH5()
            FermaScanner()
        End If
    End Sub

    Private Sub CanaleCH5()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CH5)")
            Exit Sub
        End If
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        Dim FreqChA As String = Trim("0" & TxtRxCH5.Text & "000")
        Dim FreqChB As String = Trim("0" & TxtTxCH5.Text & "000")
        Dim FreqCTCss As String = Trim(Mid(CmbCodeCH5.Text, 1, 3))
        CanaliRipetitori(FreqChA, FreqChB, FreqCTCss)
    End Sub

    ''' <summary>
    ''' Sends a fixed sequence of semicolon-terminated CAT commands: the B mode, frequencies via FA
    ''' and FB, split setup, tone number, tone mode, and finally bare reads. Under On Error Resume
    ''' Next, a failed write is skipped and the remaining commands are still sent.
    ''' </summary>
    Private Sub CanaliRipetitori(ByVal FreqChA As String, ByVal FreqChB As String, ByVal FreqCTCss As String)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RPTCH)")
            Exit Sub
        End If

        SerialPort1.Write("MD0B;")

        ' "AB;" is sent before the frequencies only when the first five characters of IDrtx match
        ' this model prefix.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write("AB;")
        End If

        SerialPort1.Write("FA" & FreqChA & ";")
        SerialPort1.Write("FB" & FreqChB & ";")

        ' Models with the prefix get "FT3;" and then FA/FB reads. All other models get "MD1B;ST1;"
        ' instead, and EsciFMScanner later sends "ST0;" to reverse that.
        If Mid(IDrtx, 1, 5) = "FT991" Then
            SerialPort1.Write("FT3;FA;FB;")
        Else
            SerialPort1.Write("MD1B;ST1;")
        End If

        'CTCSS ----------------------------------

        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then
            ' "SY1;" goes only to the two exact IDs compared above. EsciFMScanner reverses it with
            ' "SY0;" for any ID that shares their seven-character prefix.
            SerialPort1.Write("SY1;")
        End If

        ' The tone code follows "CN00". For example, code "012" gives "CN00012;". Models without
        ' the prefix also receive the same code in the "CN10" form.
        SerialPort1.Write("CN00" & FreqCTCss & ";")

        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SerialPort1.Write("CN10" & FreqCTCss & ";")
        End If

        ' The tone mode is set after the tone number and comes from BtChCTCSS.Text.
        CodiceCTCss()

        ' FA and FB with no value are read requests in the CAT command set, so the radio reports
        ' back the frequencies that were just set.
        SerialPort1.Write("FA;")
        SerialPort1.Write("FB;")
    End Sub

    ''' <summary>
    ''' Resets the scan without sending anything to the radio. BtChScan goes back to black, and a
    ''' red fore colour is how BtChScan_Click recognises a running scan. Timer4 stops and Xtimer
    ''' returns to zero, so a restart begins at slot 1.
    ''' </summary>
    Private Sub FermaScanner()
        BtChScan.ForeColor = Color.Black
        Timer4.Stop()
        Xtimer = 0
        LblCH.Visible = False
        LblCH.Text = "SCN"
    End Sub

    '*** CTCSS code ---------------------------------------------------------
    Private Sub CodiceCTCss()
        ' Maps the three BtChCTCSS captions to CT commands. Models with the prefix get only the
        ' "CT0x;" form, and the others get "CT1x;" followed by "CT0x;". For example, "ENC/DEC" on
        ' a model without the prefix writes "CT11;CT01;". Any other caption matches no case and
        ' sends nothing.
        Select Case BtChCTCSS.Text
            Case "ENC"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write("CT02;")
                Else
                    SerialPort1.Write("CT12;CT02;")
                End If

            Case "ENC/DEC"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write("CT01;")
                Else
                    SerialPort1.Write("CT11;CT01;")
                End If

            Case "CTCSS OFF"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SerialPort1.Write("CT00;")
                Else
                    SerialPort1.Write("CT10;CT00;")
                End If
        End Select
    End Sub

    '*** CTCSS code - END ---------------------------------------------------

    '*** SCAN CHANNELS ------------------------------------------------------
    Private Sub BtChExit_Click(sender As Object, e As EventArgs) Handles BtChExit.Click
        On Error Resume Next
        EsciFMScanner()
    End Sub

    ''' <summary>
    ''' Runs the same scan reset as FermaScanner, then reverses what CanaliRipetitori set: tone mode
    ''' off, "ST0;", and both tone numbers zeroed. Setting the caption to "CTCSS OFF" means the next
    ''' channel sent also goes out with the tone off, until the user changes that caption.
    ''' </summary>
    Private Sub EsciFMScanner()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:FMscan)")
            Exit Sub
        End If
        BtChScan.ForeColor = Color.Black
        Timer4.Stop()
        Xtimer = 0
        LblCH.Visible = False
        LblCH.Text = "SCN"

        SerialPort1.Write("CT00;")
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SerialPort1.Write("CT10;")
        End If

        SerialPort1.Write("ST0;")
        ' This test compares seven characters rather than the two exact IDs used for "SY1;", so
        ' any ID that starts with this prefix receives "SY0;".
        If Mid(IDrtx, 1, 7) = "FTDX101" Then
            SerialPort1.Write("SY0;")
        End If

        SerialPort1.Write("CN00000;")

        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SerialPort1.Write("CN10000;")
        End If

        BtChCTCSS.Text = "CTCSS OFF"
    End Sub

    '*** Config Split channels Load
    Private Sub BtChLoad_Click(sender As Object, e As EventArgs) Handles BtChLoad.Click
        On Error Resume Next
        Dim FreqLetta As String
        ' Reads section FMrptCH of fileCH.ini. The key names CHnrx, CHntx and CHncode match the
        ' ones BtChSave writes, so adding a slot needs the same keys in both handlers. The code
        ' key restores the combo's whole text, of which CanaleCH later uses only the first three
        ' characters.
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH1rx", "", False)
        TxtRxCH1.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH1tx", "", False)
        TxtTxCH1.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH1code", "", False)
        CmbCodeCH1.Text = FreqLetta

        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH2rx", "", False)
        TxtRxCH2.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH2tx", "", False)
        TxtTxCH2.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH2code", "", False)
        CmbCodeCH2.Text = FreqLetta

        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH3rx", "", False)
        TxtRxCH3.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH3tx", "", False)
        TxtTxCH3.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH3code", "", False)
        CmbCodeCH3.Text = FreqLetta

        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH4rx", "", False)
        TxtRxCH4.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH4tx", "", False)
        TxtTxCH4.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH4code", "", False)
        CmbCodeCH4.Text = FreqLetta

        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH5rx", "", False)
        TxtRxCH5.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH5tx", "", False)
        TxtTxCH5.Text = FreqLetta
        FreqLetta = IniRead((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH5code", "", False)
        CmbCodeCH5.Text = FreqLetta
    End Sub

    '*** Config Split channels  Save
    Private Sub BtChSave_Click(sender As Object, e As EventArgs) Handles BtChSave.Click
        On Error Resume Next
        ' Writes the field text as it stands, with no check. Saved text flows back through
        ' BtChLoad and then straight into the FA and FB command strings.
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH1rx", TxtRxCH1.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH1tx", TxtTxCH1.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH1code", CmbCodeCH1.Text, False)

        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH2rx", TxtRxCH2.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH2tx", TxtTxCH2.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH2code", CmbCodeCH2.Text, False)

        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH3rx", TxtRxCH3.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH3tx", TxtTxCH3.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH3code", CmbCodeCH3.Text, False)

        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH4rx", TxtRxCH4.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH4tx", TxtTxCH4.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH4code", CmbCodeCH4.Text, False)

        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH5rx", TxtRxCH5.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH5tx", TxtTxCH5.Text, False)
        IniWrite((AppPath2 & "\fileCH.ini"), "FMrptCH", "CH5code", CmbCodeCH5.Text, False)
    End Sub

    '*** Scan 1 - 5 channels
    Private Sub BtChScan_Click(sender As Object, e As EventArgs) Handles BtChScan.Click
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
            Exit Sub
        End If

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CHscan)")
            Exit Sub
        End If

        ' A red fore colour is the running flag. Starting the scan resets Xtimer, so the first
        ' tick tunes slot 1. That first tick fires only after Timer4's current Interval has
        ' elapsed.
        If BtChScan.ForeColor = Color.Red Then
            BtChScan.ForeColor = Color.Black
            Timer4.Stop()
            Xtimer = 0
            LblCH.Text = "SCN"
            LblCH.Visible = False
        Else
            Xtimer = 0
            BtChScan.ForeColor = Color.Red
            Timer4.Start()
            LblCH.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Each tick reloads Interval from CmbTimerScanCH in seconds. For example, "2.5" gives 2500 ms.
    ''' While the port is closed or Button13 reads "OFF", the tick returns early but the timer keeps
    ''' running, so the scan resumes at the same step once the port is back.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub

        Timer4.Interval = CInt(Val(CmbTimerScanCH.Text) * 1000)
        Xtimer = Xtimer + 1
        ' Str adds a leading space to non-negative numbers, so the label reads "CH  3". The label
        ' is set before case 5 or 6 resets the counter, so it shows the slot number that was just
        ' tuned.
        LblCH.Text = "CH " & Str(Xtimer)

        ' Stopping the timer here keeps the registration prompt from reopening on every tick.
        If Trial = "0" Then
            VersioneTrial()
            Timer4.Stop()
            Exit Sub
        End If

        ' With ChkMemScanCH6 clear, the cycle is 1 to 5, and the reset at 5 makes the next tick 1.
        ' With it set, tick 6 calls ScanVFOch before resetting. Any other value resets the counter
        ' to 0.
        Select Case Xtimer
            Case 1
                CanaleCH1()
            Case 2
                CanaleCH2()
            Case 3
                CanaleCH3()
            Case 4
                CanaleCH4()
            Case 5
                CanaleCH5()
                If ChkMemScanCH6.Checked = False Then
                    Xtimer = 0
                End If
            Case 6
                If ChkMemScanCH6.Checked = True Then
                    ScanVFOch()
                End If
                Xtimer = 0
            Case Else
                Xtimer = 0
        End Select
        ' Lets pending UI messages run before the handler returns.
        Application.DoEvents()
    End Sub
    '*** Scan 1 - 5 channels - END

    '****** GT Memory  Data ----
    Private Sub BtMemData_Click(sender As Object, e As EventArgs) Handles BtMemData.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemData1)")
            Exit Sub
        End If

        ' Preset M1 shows Preset1, hides the other three panels, turns its own button light green
        ' and greys the rest. It then renames five labels with the [M1] tag. M1 has no Trial test,
        ' while M2 to M4 stop with "TRIAL".
        Preset1.Visible = True
        BtMemData.BackColor = Color.FromArgb(128, 255, 128)
        Preset2.Visible = False
        BtMemData2.BackColor = Color.LightGray
        Preset3.Visible = False
        BtMemPhone.BackColor = Color.LightGray
        Preset4.Visible = False
        BtMemPhone2.BackColor = Color.LightGray

        Label137.Text = "[M1] Data out level"
        Label138.Text = "[M1] Rport data Gain"
        Label14.Text = "[M1] AMC"
        Label15.Text = "[M1] MicGain"
        Label30.Text = "[M1] Proc"
    End Sub

    Private Sub BtMemData2_Click(sender As Object, e As EventArgs) Handles BtMemData2.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemData2)")
            Exit Sub
        End If
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If

        ' The four preset handlers together keep exactly one panel visible and one button green,
        ' so a new preset has to update all four.
        Preset1.Visible = False
        BtMemData.BackColor = Color.LightGray
        Preset2.Visible = True
        BtMemData2.BackColor = Color.FromArgb(128, 255, 128)
        Preset3.Visible = False
        BtMemPhone.BackColor = Color.LightGray
        Preset4.Visible = False
        BtMemPhone2.BackColor = Color.LightGray

        Label137.Text = "[M2] Data out level"
        Label138.Text = "[M2] Rport data Gain"
        Label14.Text = "[M2] AMC"
        Label15.Text = "[M2] MicGain"
        Label30.Text = "[M2] Proc"
    End Sub

    '****** GT Memory  Phone ----
    Private Sub BtMemPhone_Click(sender As Object, e As EventArgs) Handles BtMemPhone.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemPhone)")
            Exit Sub
        End If
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If

        Preset1.Visible = False
        BtMemData.BackColor = Color.LightGray
        Preset2.Visible = False
        BtMemData2.BackColor = Color.LightGray
        Preset3.Visible = True
        BtMemPhone.BackColor = Color.FromArgb(128, 255, 128)
        Preset4.Visible = False
        BtMemPhone2.BackColor = Color.LightGray

        Label137.Text = "[M3] Data out level"
        Label138.Text = "[M3] Rport data Gain"
        Label14.Text = "[M3] AMC"
        Label15.Text = "[M3] MicGain"
        Label30.Text = "[M3] Proc"
    End Sub

    '****** GT Memory  Phone2 ----
    Private Sub BtMemPhone2_Click(sender As Object, e As EventArgs) Handles BtMemPhone2.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemPhone2)")
            Exit Sub
        End If
        If Trial = "0" Then
            MsgBox("TRIAL")
            Exit Sub
        End If

        Preset1.Visible = False
        Preset2.Visible = False
        Preset3.Visible = False
        Preset4.Visible = True

        Preset1.Visible = False
        BtMemData.BackColor = Color.LightGray
        Preset2.Visible = False
        BtMemData2.BackColor = Color.LightGray
        Preset3.Visible = False
        BtMemPhone.BackColor = Color.LightGray
        Preset4.Visible = True
        BtMemPhone2.BackColor = Color.FromArgb(128, 255, 128)

        Label137.Text = "[M4] Data out level"
        Label138.Text = "[M4] Rport data Gain"
        Label14.Text = "[M4] AMC"
        Label15.Text = "[M4] MicGain"
        Label30.Text = "[M4] Proc"
    End Sub

    '*** Scan VFO channel
    Private Sub BtMrtx6_Click(sender As Object, e As EventArgs) Handles BtMrtx6.Click
        ' Calls the same ScanVFOch used by the scan's sixth step, then FermaScanner stops any
        ' running scan. No port or Trial check is made here.
        ScanVFOch()
        FermaScanner()
    End Sub
End Class

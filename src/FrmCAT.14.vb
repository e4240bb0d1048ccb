' Handlers for part of the CAT radio form: saving and recalling an audio preset, switching CTCSS
' tone mode, tuning five stored repeater channels, scanning them on a timer, and choosing which
' memory preset panel is shown. Radio control runs through SafeWrite with semicolon-terminated
' command strings, and almost every path first checks that SerialPort1 is open and Button13 does
' not read "OFF". Channel frequencies and tone codes come from the TxtRx/TxtTx/CmbCode boxes,
' which BtChLoad and BtChSave sync with fileCH.ini. Scanning shares Xtimer and Timer4 between
' BtChScan, Timer4_Tick, FermaScanner and EsciFMScanner, and BtChCTCSS.Text holds the tone mode
' that CodiceCTCss reads.
Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Right-click stores the five audio bar values and a title under the MemAudio4 section of
    ''' fileini.ini and shows Preset4. Left-click reads them back into the bars and labels. Any
    ''' other button changes no values and only resets the colours below.
    ''' </summary>
    Private Sub BtMemPhone2_MouseDown(sender As Object, e As MouseEventArgs) Handles BtMemPhone2.MouseDown
        On Error Resume Next
        Dim Scelta = e.Button
        Dim Mem3Data As String
        Select Case Scelta
            Case MouseButtons.Right
                Dim Titolo As String = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", "", False)
                BtMemPhone2.Text = "M4 " & Titolo
                If Trim(Titolo) = "" Then Titolo = "PRESET"
                ' Cancelling the input box returns an empty string, which is then saved as the
                ' title and shown as "M4 " with nothing after it.
                Dim Tipo As String = InputBox("Please enter Button title:", "M4 TITLE", Titolo)
                'solo audio!
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "DATA", Me.HScrollBar22.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "RPORT", Me.HScrollBar21.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "AMC", Me.HScrollBar2.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "MIC", Me.HScrollBar6.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "PROC", Me.HScrollBar16.Value, False)
                IniWrite(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", Tipo, False)
                BtMemPhone2.Text = "M4 " & Tipo
                Preset1.Visible = False
                Preset2.Visible = False
                Preset3.Visible = False
                Preset4.Visible = True
            Case MouseButtons.Left

                ' Each stored string is converted implicitly to the bar's Integer Value. A missing
                ' key (empty default) or an out-of-range number raises an error that On Error
                ' Resume Next skips, so that bar keeps its old value while its label still shows
                ' the stored text.
                Mem3Data = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "DATA", "", False)
                Me.HScrollBar22.Value = Mem3Data
                Label139.Text = Mem3Data
                Mem3Data = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "RPORT", "", False)
                Me.HScrollBar21.Value = Mem3Data
                Label140.Text = Mem3Data

                Mem3Data = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "AMC", "", False)
                Me.HScrollBar2.Value = Mem3Data
                LblAMC.Text = Mem3Data
                Mem3Data = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "MIC", "", False)
                Me.HScrollBar6.Value = Mem3Data
                LblMG.Text = Mem3Data
                Mem3Data = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "PROC", "", False)
                Me.HScrollBar16.Value = Mem3Data
                LblPROC.Text = Mem3Data
                Mem3Data = IniRead(AppPath2 & "\fileini.ini", "MemAudio4", "TITLE", "", False)
                BtMemPhone2.Text = "M4 " & Mem3Data
                ' The five HS routines run only after every bar has been loaded, so each one sees
                ' the restored values.
                HSdata()
                HSRport()
                HSamc()
                HSmicgain()
                HSproc()
        End Select
        ' Runs for every mouse button, so all four memory buttons return to black text after any
        ' press.
        BtMemData.ForeColor = Color.Black
        BtMemData2.ForeColor = Color.Black
        BtMemPhone.ForeColor = Color.Black
        BtMemPhone2.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Cycles the tone mode CTCSS OFF → ENC/DEC → ENC → CTCSS OFF, but only while the main or sub
    ''' mode label reads FM or FM-N. Trial users get the registration prompt instead.
    ''' </summary>
    Private Sub BtChCTCSS_Click(sender As Object, e As EventArgs) Handles BtChCTCSS.Click
        On Error Resume Next
        If Trial = "0" Then
            VersioneTrial()
        Else
            If LblModeMain.Text = "FM" Or LblModeMain.Text = "FM-N" Or LblModeSub.Text = "FM" Or LblModeSub.Text = "FM-N" Then
                BtChCTCSS.Text = BtChCTCSS.Text
            Else
                Exit Sub
            End If
            Dim Ctcss = BtChCTCSS.Text
            ' Text matching none of the three cases is left as it is, and CodiceCTCss then sends
            ' nothing for it.
            Select Case Ctcss
                Case "CTCSS OFF"
                    BtChCTCSS.Text = "ENC/DEC"
                Case "ENC/DEC"
                    BtChCTCSS.Text = "ENC"
                Case "ENC"
                    BtChCTCSS.Text = "CTCSS OFF"
            End Select
            CodiceCTCss()
        End If
    End Sub

    ''' <summary>
    ''' Sends the bar value as "ML1" plus a three-digit, zero-padded number. For example, 7 becomes
    ''' "ML1007;", 45 becomes "ML1045;", and values of 100 or more pass through unchanged.
    ''' </summary>
    Private Sub HScrollBar23_Scroll(sender As Object, e As ScrollEventArgs) Handles HScrollBar23.Scroll
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:HS23)")
            Exit Sub
        End If
        Dim LevelSub As Integer = HScrollBar23.Value
        Dim strN As String = LevelSub
        Label163.Text = Val(strN)

        If Len(strN) = 2 Then strN = "0" & strN
        If Len(strN) = 1 Then strN = "00" & strN

        strN = "ML1" & strN
        Call SafeWrite(strN & ";")
    End Sub

    ''' <summary>
    ''' BtMoni's red foreground is read as the current on state: red sends ML0000, any other colour
    ''' sends ML0001. This handler does not change the colour itself.
    ''' </summary>
    Private Sub BtMoni_Click(sender As Object, e As EventArgs) Handles BtMoni.Click
        On Error Resume Next
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BTmoni)")
            Exit Sub
        End If

        If BtMoni.ForeColor = Color.Red Then
            Call SafeWrite("ML0000;")
        Else

            Call SafeWrite("ML0001;")
        End If

    End Sub

    ''' <summary>
    ''' For trial users, unchecks ChkCATactive and opens FrmRegister with MemoKey1 prefilled in its
    ''' code box. Otherwise it does nothing.
    ''' </summary>
    Private Sub VersioneTrial()
        On Error Resume Next
        If Trial = "0" Then
            ChkCATactive.Checked = False
            MsgBox("DEMO/TRIAL" & vbCrLf & vbCrLf & "THANKS FOR REGISTER!")
            FrmRegister.TxtCode.Text = MemoKey1
            FrmRegister.Show()
            FrmRegister.BringToFront()
        End If
    End Sub

    ''' <summary>
    ''' Channel 1 is tuned without the Trial check that the buttons for channels 2 to 5 make. Every
    ''' channel button tunes first and then stops any running scan.
    ''' </summary>
    Private Sub BtMrtx1_Click(sender As Object, e As EventArgs) Handles BtMrtx1.Click
        CanaleCH1()
        FermaScanner()
    End Sub

    ''' <summary>
    ''' Builds the two VFO frequency strings by wrapping the box text as "0" &amp; text &amp; "000".
    ''' For example, "145650" gives "0145650000". Trim only strips spaces at the ends, so anything
    ''' inside the text is passed through. The tone code is the first three characters of the combo
    ''' text, trimmed.
    ''' </summary>
    Private Sub CanaleCH1()
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:CH1)")
            Exit Sub
        End If
        Dim FreqChA As String = Trim("0" & TxtRxCH1.Text & "000")
        Dim FreqChB As String = Trim("0" & TxtTxCH1.Text & "000")
        Dim FreqCTCss As String = Trim(Mid(CmbCodeCH1.Text, 1, 3))
        CanaliRipetitori(FreqChA, FreqChB, FreqCTCss)
    End Sub
    Private Sub BtMrtx2_Click(sender As Object, e As EventArgs) Handles BtMrtx2.Click
        If Trial = "0" Then VersioneTrial() : Exit Sub
        CanaleCH2()
        FermaScanner()
    End Sub

    ''' <summary>
    ''' Same as CanaleCH1 for channel 2, but it also exits with the registration prompt for trial
    ''' users. Timer4_Tick relies on this because it calls it directly.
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
        If Trial = "0" Then VersioneTrial() : Exit Sub
        CanaleCH3()
        FermaScanner()
    End Sub

    ''' <summary>
    ''' Channel 3 variant of CanaleCH2.
    ''' </summary>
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
        If Trial = "0" Then VersioneTrial() : Exit Sub
        CanaleCH4()
        FermaScanner()
    End Sub

    ''' <summary>
    ''' Channel 4 variant of CanaleCH2.
    ''' </summary>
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
        If Trial = "0" Then VersioneTrial() : Exit Sub
        CanaleCH5()
        FermaScanner()
    End Sub
    ''' <summary>
    ''' Channel 5 variant of CanaleCH2.
    ''' </summary>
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
    ''' Programs a repeater split. VFO B is set to FM, both VFO frequencies are written, and the
    ''' model branch is applied. Then the tone code is set and the tone mode is resent to match the
    ''' button. IDrtx chooses the commands: names whose first five characters are "FT991" get AB
    ''' before the frequencies and FT3;FA;FB; after them, and every other name gets MD1B;ST1;.
    ''' </summary>
    Private Sub CanaliRipetitori(FreqChA As String, FreqChB As String, FreqCTCss As String)
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:RPTCH)")
            Exit Sub
        End If

        Call SafeWrite("MD0B;") 'vfo b fm

        If Mid(IDrtx, 1, 5) = "FT991" Then Call SafeWrite("AB;")

        Call SafeWrite("FA" & FreqChA & ";")
        Call SafeWrite("FB" & FreqChB & ";")

        If Mid(IDrtx, 1, 5) = "FT991" Then
            Call SafeWrite("FT3;FA;FB;")
        Else
            Call SafeWrite("MD1B;ST1;") 'vfo b up1mhz
        End If

        ' Exact match only, so SY1 goes to just these two model names. EsciFMScanner instead
        ' undoes SY for any name beginning "FTDX101".
        If IDrtx = "FTDX101D" Or IDrtx = "FTDX101MP" Then Call SafeWrite("SY1;")

        ' The tone code goes to both CN00 and CN10 except on FT991 names, which get only CN00.
        Call SafeWrite("CN00" & FreqCTCss & ";")
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            Call SafeWrite("CN10" & FreqCTCss & ";")
        End If
        ' Resends the current ENC/DEC/OFF choice so the new channel keeps the tone mode shown on
        ' BtChCTCSS.
        CodiceCTCss()

        ' The final FA; and FB; carry no value, so they are sent last, after all settings are
        ' written.
        Call SafeWrite("FA;")
        Call SafeWrite("FB;")
    End Sub

    ''' <summary>
    ''' Resets the scan state in the same way as stopping it from BtChScan: black button, Timer4
    ''' stopped, Xtimer back to 0, and the channel label hidden.
    ''' </summary>
    Private Sub FermaScanner()
        BtChScan.ForeColor = Color.Black
        Timer4.Stop()
        Xtimer = 0
        LblCH.Visible = False
        LblCH.Text = "SCN"
    End Sub
    ''' <summary>
    ''' Sends the tone-mode command for BtChCTCSS.Text: ENC uses CT02, ENC/DEC uses CT01, OFF uses
    ''' CT00. Non-FT991 names also get the matching CT1x command first. Unlike most senders here, it
    ''' does not check the port itself.
    ''' </summary>
    Private Sub CodiceCTCss()
        Dim Ctcss = BtChCTCSS.Text
        Select Case Ctcss
            Case "ENC"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("CT02;")
                Else
                    SafeWrite("CT12;CT02;")
                End If
            Case "ENC/DEC"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("CT01;")
                Else
                    SafeWrite("CT11;CT01;")
                End If
            Case "CTCSS OFF"
                If Mid(IDrtx, 1, 5) = "FT991" Then
                    SafeWrite("CT00;")
                Else
                    SafeWrite("CT10;CT00;")
                End If
        End Select
    End Sub

    Private Sub BtChExit_Click(sender As Object, e As EventArgs) Handles BtChExit.Click
        On Error Resume Next
        EsciFMScanner()
    End Sub

    ''' <summary>
    ''' Leaves repeater operation. It stops the scan in the same way as FermaScanner, then sends
    ''' CT00, ST0 and CN00000, plus the CT10/CN10000 pair on non-FT991 names and SY0 on any name
    ''' starting "FTDX101".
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
        SafeWrite("CT00;")
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SafeWrite("CT10;")
        End If
        SafeWrite("ST0;")
        If Mid(IDrtx, 1, 7) = "FTDX101" Then
            SafeWrite("SY0;")
        End If
        SafeWrite("CN00000;")
        If Mid(IDrtx, 1, 5) <> "FT991" Then
            SafeWrite("CN10000;")
        End If
        ' Setting the label here sends nothing. The matching CT00 command has already gone out
        ' above.
        BtChCTCSS.Text = "CTCSS OFF"
    End Sub

    ''' <summary>
    ''' Fills the five channels' RX, TX and code fields from the FMrptCH section of fileCH.ini.
    ''' Nothing is sent to the radio until a channel is tuned.
    ''' </summary>
    Private Sub BtChLoad_Click(sender As Object, e As EventArgs) Handles BtChLoad.Click
        On Error Resume Next
        Dim LoadData As String
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH1rx", "", False)
        TxtRxCH1.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH1tx", "", False)
        TxtTxCH1.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH1code", "", False)
        CmbCodeCH1.Text = LoadData

        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH2rx", "", False)
        TxtRxCH2.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH2tx", "", False)
        TxtTxCH2.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH2code", "", False)
        CmbCodeCH2.Text = LoadData

        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH3rx", "", False)
        TxtRxCH3.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH3tx", "", False)
        TxtTxCH3.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH3code", "", False)
        CmbCodeCH3.Text = LoadData

        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH4rx", "", False)
        TxtRxCH4.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH4tx", "", False)
        TxtTxCH4.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH4code", "", False)
        CmbCodeCH4.Text = LoadData

        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH5rx", "", False)
        TxtRxCH5.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH5tx", "", False)
        TxtTxCH5.Text = LoadData
        LoadData = IniRead(AppPath2 & "\fileCH.ini", "FMrptCH", "CH5code", "", False)
        CmbCodeCH5.Text = LoadData
    End Sub

    ''' <summary>
    ''' Writes the same fifteen keys that BtChLoad reads, taking the current text of each box as it
    ''' stands.
    ''' </summary>
    Private Sub BtChSave_Click(sender As Object, e As EventArgs) Handles BtChSave.Click
        On Error Resume Next
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH1rx", TxtRxCH1.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH1tx", TxtTxCH1.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH1code", CmbCodeCH1.Text, False)

        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH2rx", TxtRxCH2.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH2tx", TxtTxCH2.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH2code", CmbCodeCH2.Text, False)

        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH3rx", TxtRxCH3.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH3tx", TxtTxCH3.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH3code", CmbCodeCH3.Text, False)

        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH4rx", TxtRxCH4.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH4tx", TxtTxCH4.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH4code", CmbCodeCH4.Text, False)

        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH5rx", TxtRxCH5.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH5tx", TxtTxCH5.Text, False)
        IniWrite(AppPath2 & "\fileCH.ini", "FMrptCH", "CH5code", CmbCodeCH5.Text, False)
    End Sub

    ''' <summary>
    ''' Toggles scanning, using BtChScan's red foreground as the running flag. Both start and stop
    ''' reset Xtimer, so a new scan always begins at channel 1.
    ''' </summary>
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
    ''' Advances the scan one step per tick. Xtimer is incremented first, so the first tick after a
    ''' start tunes channel 1.
    ''' </summary>
    Private Sub Timer4_Tick(sender As Object, e As EventArgs) Handles Timer4.Tick
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then Exit Sub
        ' Re-read on every tick, so a changed dwell time applies from the next tick onward. A
        ' non-numeric entry makes Val return 0, and assigning an Interval of 0 raises an error
        ' that is skipped, so the previous interval stays.
        Timer4.Interval = Val(CmbTimerScanCH.Text) * 1000
        Xtimer += 1
        ' Str pads positive numbers with a leading space, so the label reads "CH  1" and so on.
        LblCH.Text = "CH " & Str(Xtimer)
        If Trial = "0" Then
            VersioneTrial()
            Timer4.Stop()
            Exit Sub
        End If
        ' With ChkMemScanCH6 unchecked, the sequence is 1,2,3,4,5 and then wraps to 1. With it
        ' checked, the sixth tick calls ScanVFOch before wrapping. Any other value also returns to
        ' 0.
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
                If ChkMemScanCH6.Checked = False Then Xtimer = 0
            Case 6
                If ChkMemScanCH6.Checked = True Then
                    ScanVFOch()
                End If
                Xtimer = 0
            Case Else
                Xtimer = 0
        End Select
        ' Lets the form process pending messages after the serial commands of this tick.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Selects memory preset 1: shows only the Preset1 panel, highlights its button green while
    ''' graying the others, and prefixes the audio labels with [M1].
    ''' </summary>
    Private Sub BtMemData_Click(sender As Object, e As EventArgs) Handles BtMemData.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemData1)")
            Exit Sub
        End If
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

    ''' <summary>
    ''' Preset 2 version of BtMemData_Click. Trial users only get a message box, and the current
    ''' panel selection stays as it is.
    ''' </summary>
    Private Sub BtMemData2_Click(sender As Object, e As EventArgs) Handles BtMemData2.Click
        On Error Resume Next
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:MemData2)")
            Exit Sub
        End If
        If Trial = "0" Then
            MsgBox("TRIAL")
        Else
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
        End If
    End Sub
End Class

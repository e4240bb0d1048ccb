Imports System.Runtime.InteropServices
Imports System.Threading
Imports System.IO
Imports System.IO.Ports
Imports System.Security
Imports System.Security.Cryptography
Imports System.Drawing.Text
Imports System.Text.RegularExpressions
Imports AForge.Video.DirectShow
Imports AForge.Controls
Imports AForge.Video
Imports NAudio.Wave
Imports NAudio.Dsp
Imports NAudio.CoreAudioApi
Imports NAudio.Wave.SampleProviders
Imports System.Media
Imports System.Net.Http
Imports System.Globalization.CultureInfo
Imports System.Collections.Concurrent


Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form


    Private Sub Form1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Any runtime error from here on jumps to Err_Renamed. The steps after the failing line
        ' are then skipped, including the reset of isLoading at the end.
        On Error GoTo Err_Renamed


        ' Stays True for the whole load and is cleared only at the last step. Anything that runs
        ' while it is set can tell load-time changes from user changes.
        isLoading = True 'START CARICAMENTO


        ' Assicurati che le directory esistano
        If Not Directory.Exists(keyerPath) Then
            Directory.CreateDirectory(keyerPath)
        End If

        cmbInputRx.Items.Clear()
        cmbMonitorOut.Items.Clear()
        cmbTxOut.Items.Clear()

        ' With no capture devices the list stays empty and nothing is selected below. Entries are
        ' added in device-number order, so, unless the combo sorts its items, an entry's position
        ' matches its WaveIn device number.
        For i As Integer = 0 To WaveIn.DeviceCount - 1
            cmbInputRx.Items.Add(WaveIn.GetCapabilities(i).ProductName)
        Next

        ' The monitor and TX combos get the same WaveOut list, in device-number order, so both may
        ' point at the same device.
        For i As Integer = 0 To WaveOut.DeviceCount - 1
            Dim name = WaveOut.GetCapabilities(i).ProductName

            cmbMonitorOut.Items.Add(name)
            cmbTxOut.Items.Add(name)
        Next

        ' REMEMBER AUDIO OUT 
        If My.Settings.AudioKeyerInputRx <> "" AndAlso cmbInputRx.Items.Contains(My.Settings.AudioKeyerInputRx) Then
            cmbInputRx.SelectedItem = My.Settings.AudioKeyerInputRx
        ElseIf cmbInputRx.Items.Count > 0 Then
            cmbInputRx.SelectedIndex = 0
        End If

        If My.Settings.AudioKeyerMonitorOut <> "" AndAlso cmbMonitorOut.Items.Contains(My.Settings.AudioKeyerMonitorOut) Then
            cmbMonitorOut.SelectedItem = My.Settings.AudioKeyerMonitorOut
        ElseIf cmbMonitorOut.Items.Count > 0 Then
            cmbMonitorOut.SelectedIndex = 0
        End If

        If My.Settings.AudioKeyerTxOut <> "" AndAlso cmbTxOut.Items.Contains(My.Settings.AudioKeyerTxOut) Then
            cmbTxOut.SelectedItem = My.Settings.AudioKeyerTxOut
        ElseIf cmbTxOut.Items.Count > 0 Then
            cmbTxOut.SelectedIndex = 0
        End If


        ' 2. Carica lo stato Zoom dai Settings
        isProportionalMode = My.Settings.ZoomMode
        ToolStripMenuItemZoomMode.Checked = isProportionalMode
        ToolStripMenuItemZoomMode.Text = If(isProportionalMode, "Zoom Proportional (🔒)", "Zoom Free X/Y (🔓)")
        ToolStripMenuItemZoomMode.BackColor = If(isProportionalMode, Color.LightGreen, Color.LightSalmon)

        ' Must stay ahead of SalvaValoriBase and ApplicaZoom, so the saved base sizes and the zoom
        ' are not mixed with the framework's own scaling.
        Me.AutoScaleMode = AutoScaleMode.None 'turn off will be on manual by CODE
        SalvaValoriBase()

        ' The window size limits use the same 0.3 to 3.0 range as the accepted zoom factors. For
        ' example, a base size of 800x600 gives a minimum of 240x180 and a maximum of 2400x1800.
        Me.MinimumSize = New Size(CInt(baseFormSize.Width * 0.3), CInt(baseFormSize.Height * 0.3))
        Me.MaximumSize = New Size(CInt(baseFormSize.Width * 3.0), CInt(baseFormSize.Height * 3.0))


        Dim formX As Double = 1.0 ' Default iniziale
        Dim formY As Double = 1.0

        formX = My.Settings.FormScaleX
        formY = My.Settings.FormScaleY


        ' A stored scale outside 0.3 to 3.0 falls back to 1.0 rather than to the nearest limit.
        ' For example, a stored 5.0 opens at 1.0, not 3.0.
        If Err.Number <> 0 OrElse formX < 0.3 OrElse formX > 3.0 Then formX = 1.0 : Err.Clear()
        If Err.Number <> 0 OrElse formY < 0.3 OrElse formY > 3.0 Then formY = 1.0 : Err.Clear()

        ' Clamp (limitazione automatica dei valori):
        formX = Math.Max(0.3, Math.Min(3.0, formX))
        formY = Math.Max(0.3, Math.Min(3.0, formY))

        ApplicaZoom(CSng(formX), CSng(formY), True)

        If Me.WindowState = FormWindowState.Minimized Then
            MsgBox("Software window closed as minimized..." & vbCrLf & vbCrLf & "Restart location...")  ' send a message to the user
            Me.Location = New Point(100, 100)
            Me.WindowState = FormWindowState.Normal  'restore back to a WindowState
        End If

        ' Windows reports -32000,-32000 as the position of a minimized top-level window. A
        ' location saved in that state would place the form off screen, so it is moved back to
        ' 100,100.
        If Me.Location.X = -32000 And Me.Location.Y = -32000 Then
            MsgBox("Soft Cat&Splitter was closed as minimized..." & vbCrLf & vbCrLf & "Restart location...", MsgBoxStyle.Information)  ' send a message to the user
            Me.Location = New Point(100, 100)
            Me.WindowState = FormWindowState.Normal  'restore back to a WindowState
        End If

        'INIT NAND ARRAY

        For x As Integer = 1 To 28 ' create ItemArray_CAT
            ' Controls(name) looks only at direct children of TabPage1 and gives Nothing when no
            ' control has that name, so a missing or nested TxtCatN adds Nothing to CatBox. List
            ' index 0 holds TxtCat1.
            CatBox.Add(TabPage1.Controls("TxtCat" & x))
            ' DoEvents lets pending messages and events run in the middle of load, while isLoading
            ' is still True.
            Application.DoEvents()
        Next
        For x As Integer = 1 To 28
            ' Same rule as CatBox: index 0 holds TxtCatResult1, and a missing name adds Nothing.
            CatBoxResult.Add(TabPage1.Controls("TxtCatResult" & x))
            Application.DoEvents()
        Next

        ' Trial is compared as the text "0" or "1" everywhere below. The integer 1 set on a key
        ' match is converted to "1".
        Trial = "0"
        ' Timer3 runs from here and is stopped only on the registered path.
        Timer3.Start()

        If Not System.IO.Directory.Exists(AppPath2) Then 'crea cartella UTENTI
            System.IO.Directory.CreateDirectory(AppPath2)
        End If

        EnCript() 'CREATE NEW KEY...
        DeCript() 'OPEN KEY
        ' Trial becomes "1" only when a machine code was read and MemoKey equals MemoKey3. Every
        ' other outcome leaves the trial state.
        If MemoKey <> "" AndAlso MemoKey = MemoKey3 Then 'controllla KEY
            Trial = 1 'KEY OK
        End If

        If Trial = "0" Then
            Me.Text = Me.Text & " CAT & SPLITTER " & Versione & " © Owner owner@mail.example " & "<LIMITED DEMO TRIAL>"
            Timer3.Start()
        ElseIf Trial = "1" Then
            Me.Text = Me.Text & " CAT & SPLITTER " & Versione & " © Owner owner@mail.example " & "<REGISTERED:  " & NomeKey & ">"
            Timer3.Stop()
        End If


        ' Times are in milliseconds: a tip stays up 10 s and a new tip reappears after 0.5 s.
        ' ShowAlways shows tips even when the form is not the active window.
        toolTip1.AutoPopDelay = 10000
        toolTip1.InitialDelay = 100
        toolTip1.ReshowDelay = 500
        toolTip1.ShowAlways = True

        toolTip1.SetToolTip(CmbPort, "COM PORT (USB) FROM YAESU TRANSCEIVER TO PC: NORMAL CONNECTION USB or RS232 or USB VIRTUAL PORT") ' add  tooltip
        toolTip1.SetToolTip(CmbPort2, "COM PORT: Exemple SPE/EXT1 TO DB9 PC (NOTE: with NULLMODEM on RS232 DB9)") ' add  tooltip
        toolTip1.SetToolTip(CmbPort3, "COM PORT: Exemple EXT2 TO DB9 PC (NULLMODEM: PLEASE check your PIN hardware manual!)") ' add  tooltip


        toolTip1.SetToolTip(BtPO, "Meter Power Display - CAT COMMAND FOR POWER HAS A YAESU FW BUG") ' add  tooltip
        toolTip1.SetToolTip(BtTEMP, "Temperature Display (For FTDX101MP/D only!") ' add  tooltip
        toolTip1.SetToolTip(BtSWR, "Meter SWR Display") ' add  tooltip
        toolTip1.SetToolTip(BtALC, "Meter ALC Display") ' add  tooltip
        toolTip1.SetToolTip(BtCOMP, "Meter COMP Display") ' add  tooltip
        toolTip1.SetToolTip(BtID, "Meter ID Display") ' add  tooltip
        toolTip1.SetToolTip(BtVDD, "Meter VDD Display") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar1, "Change Power Output") ' add  tooltip

        toolTip1.SetToolTip(Button66, "CONTOUR MAIN ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button87, "CONTOUR SUB ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button65, "NOTCH MAIN ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button67, "NB MAIN ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button88, "NB SUB ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button79, "DNR MAIN ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button84, "DNR SUB ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button78, "DNF MAIN ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button83, "DNF SUB ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button13, "POWER AND COM ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(HScrollBarVolA, "Volume AF Gain MAIN 0-255") ' add  tooltip
        toolTip1.SetToolTip(HScrollBarVolB, "Volume AF Gain SUB 0-255") ' add  tooltip
        toolTip1.SetToolTip(Button70, "On CW MODE, go to your PITCH") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar7, "DNR Level") ' add  tooltip
        toolTip1.SetToolTip(Button6, "OPEN CAT EXT A to COM PORT ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button145, "OPEN CAT EXT B to COM PORT ON/OFF") ' add  tooltip

        toolTip1.SetToolTip(Button74, "ANT 1 MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button63, "ANT 2 MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button40, "ANT 3/x MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button91, "ANT 1 SUB") ' add  tooltip
        toolTip1.SetToolTip(Button90, "ANT 2 SUB") ' add  tooltip
        toolTip1.SetToolTip(Button89, "ANT 3/x SUB") ' add  tooltip

        toolTip1.SetToolTip(Button64, "NOTCH MAIN NARROW/WIDE") ' add  tooltip
        toolTip1.SetToolTip(Button85, "NOTCH SUB NARROW/WIDE") ' add  tooltip

        toolTip1.SetToolTip(BtAGCauto1, "MAIN AGC AUTO") ' add  tooltip
        toolTip1.SetToolTip(BtAGCfast1, "MAIN AGC FAST") ' add  tooltip
        toolTip1.SetToolTip(BtAGCmid1, "MAIN AGC MID") ' add  tooltip
        toolTip1.SetToolTip(BtAGCslow1, "MAIN AGC SLOW") ' add  tooltip

        toolTip1.SetToolTip(BtAGCauto2, "SUB AGC AUTO") ' add  tooltip
        toolTip1.SetToolTip(BtAGCfast2, "SUB AGC FAST") ' add  tooltip
        toolTip1.SetToolTip(BtAGCmid2, "SUB AGC MID") ' add  tooltip
        toolTip1.SetToolTip(BtAGCslow2, "SUB AGC SLOW") ' add  tooltip


        toolTip1.SetToolTip(PictureBox1, "USE YOUR SPE<>CAT CABLE WITH 3 wire DB9male<>DB9female NULLMODEM") ' add  tooltip

        toolTip1.SetToolTip(BtnVRrfSQ, "RF GAIN or SQUELCH ON RADIO KNOB") ' add  tooltip
        toolTip1.SetToolTip(BtWidthA, "CLICK WIDTH for RESET WD") ' add  tooltip
        toolTip1.SetToolTip(BtShiftA, "CLICK SHIFT for RESET SH") ' add  tooltip
        toolTip1.SetToolTip(Button73, "ATT MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button34, "ATT SUB") ' add  tooltip
        toolTip1.SetToolTip(Button69, "TUNER ON/OFF - not working on 70MHz or HI-SWR") ' add  tooltip
        toolTip1.SetToolTip(Button68, "TUNE ANTENNA - not working on 70MHz or HI-SWR") ' add  tooltip
        toolTip1.SetToolTip(Button5, "IPO ON/OFF AMP1 AMP2") ' add  tooltip
        toolTip1.SetToolTip(Button8, "ATT OFF -6db -12db -18db") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar10, "MAIN CONTOUR FREQ") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar15, "SUB CONTOUR FREQ") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar9, "CONTOUR WIDTH") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar14, "CONTOUR WIDTH") ' add  tooltip

        toolTip1.SetToolTip(HScrollBar5, "CONTOUR LEVEL CAT COMMAND MAIN=SUB") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar13, "CONTOUR LEVEL CAT COMMAND MAIN=SUB") ' add  tooltip

        toolTip1.SetToolTip(Label42, "CLICK for CHANGE MOUSE SCROLL VFO-A VFO-B VFO-AB") ' add  tooltip
        toolTip1.SetToolTip(RadioButton1, "Scroll MOUSE for change frequency") ' add  tooltip
        toolTip1.SetToolTip(RadioButton2, "Scroll MOUSE for change frequency") ' add  tooltip
        toolTip1.SetToolTip(RadioButton3, "Scroll MOUSE for change frequency") ' add  tooltip
        toolTip1.SetToolTip(RadioButton4, "Scroll MOUSE for change frequency") ' add  tooltip

        toolTip1.SetToolTip(BtBand0, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand1, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand2, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand3, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand4, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand5, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand6, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand7, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand8, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand9, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand10, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand11, "SELECTED MAIN BAND") ' add  tooltip
        toolTip1.SetToolTip(BtBand12, "SELECTED MAIN BAND (This CAT <BS17;> it does not work: here only with <FT8 FREQ>") ' add  tooltip


        toolTip1.SetToolTip(Button162, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(PBpo, "FTDX101 POWER CAT not exactly for problem on FirmWare!") ' add  tooltip
        toolTip1.SetToolTip(Button30, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button29, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button28, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button10, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button26, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button24, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button21, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button9, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button14, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button12, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button11, "SELECTED SUB BAND") ' add  tooltip
        ' SetToolTip replaces any text set earlier for the same control. Button8 therefore shows
        ' this text, not the ATT text set above. The same applies to Button28, Button85, BtEQtab
        ' and HScrollBar48, where the last call wins.
        toolTip1.SetToolTip(Button8, "SELECTED SUB BAND") ' add  tooltip
        toolTip1.SetToolTip(Button7, "SELECTED MAIN BAND (This CAT <BS17;> it does not work: here only with <FT8 FREQ>") ' add  tooltip
        toolTip1.SetToolTip(Button163, "SELECTED SUB BAND") ' add  tooltip


        toolTip1.SetToolTip(LblModeMain, "SELECTED MAIN MODE with RIGHT/LEFT MOUSE CLICK to change (UP/DW) the PRIMARY MODE: AM FM USB LSB CW-U RTTY-L DATA-U") ' add  tooltip
        toolTip1.SetToolTip(LblModeSub, "SELECTED SUB MODE with RIGHT/LEFT MOUSE CLICK To change (UP/DW) the PRIMARY MODE: AM FM USB LSB CW-U RTTY-L DATA-U - NOT AVAILABLE FOR FT991/A") ' add  tooltip


        toolTip1.SetToolTip(Button28, "MIC PROCESSOR ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button86, "NOTCH Sub ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button85, "NOTCH NARROW/WIDE") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar12, "NOTCH FREQUENCY") ' add  tooltip

        toolTip1.SetToolTip(Chk8chr, "SELECTED 8chr For the FREQUENCY CMD To COM EXT OLD 8chr HARDWARE") ' add  tooltip
        toolTip1.SetToolTip(Chk8chr2, "SELECTED 8chr For the FREQUENCY CMD To OLD COM EXT 8chr HARDWARE") ' add  tooltip
        toolTip1.SetToolTip(Button95, "The 1200kHz On the MAIN VFO A As a CAT problem On the FTdx101 CAT REPLY - click 2 time For good reply") ' add  tooltip
        toolTip1.SetToolTip(Button92, "Roofing Filter MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button93, "Roofing Filter MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button94, "Roofing Filter MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button100, "Roofing Filter MAIN") ' add  tooltip
        toolTip1.SetToolTip(Button101, "Roofing Filter Sub") ' add  tooltip
        toolTip1.SetToolTip(Button99, "Roofing Filter Sub") ' add  tooltip
        toolTip1.SetToolTip(Button97, "Roofing Filter Sub") ' add  tooltip
        toolTip1.SetToolTip(Button98, "Roofing Filter Sub") ' add  tooltip
        toolTip1.SetToolTip(Button96, "Roofing Filter Sub") ' add  tooltip

        toolTip1.SetToolTip(VScrollBarRFA, "RF GAIN MAIN") ' add  tooltip
        toolTip1.SetToolTip(VScrollBarRFB, "RF GAIN SUB") ' add  tooltip
        toolTip1.SetToolTip(VScrollBarSQA, "SQUELCH MAIN") ' add  tooltip
        toolTip1.SetToolTip(VScrollBarSQB, "SQUELCH SUB") ' add  tooltip

        toolTip1.SetToolTip(CmbCatFormat1, "CAT format DATA TRANSFER from YAESU To EXT1 special other format, at moment YAESU only") ' add  tooltip
        toolTip1.SetToolTip(CmbCatFormat2, "CAT format DATA TRANSFER from YAESU To EXT2 special other format, at moment YAESU only") ' add  tooltip

        toolTip1.SetToolTip(Button172, "RELOAD CW KEYER 1-5") ' add  tooltip

        toolTip1.SetToolTip(ChkRTS, "Check FTdx101 MENU FUNC > OPERATION SETTING > GENERAL And CAT RTS ON/OFF: better have it off") ' add  tooltip

        toolTip1.SetToolTip(CbSWR, "SWR ALARM: If SWR > 2.8, then activate BEEP SOUND ALARM and display RED WINDOWS/MSG to indicate ALARM!") ' add  tooltip
        toolTip1.SetToolTip(CbSWRpwr, "SWR ALARM POWER: If SWR > 2.8, set POWER and all I/O AUDIO to minimum!") ' add  tooltip

        toolTip1.SetToolTip(Button134, "CW APF MAIN ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(Button142, "CW APF SUB ON/OFF") ' add  tooltip

        toolTip1.SetToolTip(ChkCatFreq, "Check for to send TX FREQ to EXT1 & EXT2 - UnCheck for SEND ONLY MAIN RX FREQ.") ' add  tooltip

        toolTip1.SetToolTip(HScrollBar21, "DATA USB PORT: <RPORT TX GAIN> DATA MODE PSK/DATA on USB rear port (FT991/A for AUDIO GAIN PC to TX use MENU <DT-GAIN>)") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar22, "RTTY/DATA PORT: <DATA OUT LEVEL> TX GAIN ON DATA/RTTY rear port (FT991/A for AUDIO GAIN PC to TX use MENU <DT-GAIN>)") ' add  tooltip

        toolTip1.SetToolTip(BtMemPhone, "M3 - RIGHT click for SAVE AUDIO SETUP MEM for PHONE and LEFT click to RECALL memory") ' add  tooltip
        toolTip1.SetToolTip(BtMemData, "M1 - RIGHT click for SAVE AUDIO SETUP MEM for DATA and LEFT click to RECALL memory") ' add  tooltip
        toolTip1.SetToolTip(BtMemPhone2, "M4 - RIGHT click for SAVE AUDIO SETUP MEM for PHONE and LEFT click to RECALL memory") ' add  tooltip
        toolTip1.SetToolTip(BtMemData2, "M2 - RIGHT click for SAVE AUDIO SETUP MEM for DATA and LEFT click to RECALL memory") ' add  tooltip


        toolTip1.SetToolTip(LblCH1, "For FM REPEATER on 10m/6m please config your channels!") ' add  tooltip
        toolTip1.SetToolTip(LblCH2, "For FM REPEATER on 10m/6m please config your channels!") ' add  tooltip
        toolTip1.SetToolTip(LblCH3, "For FM REPEATER on 10m/6m please config your channels!") ' add  tooltip
        toolTip1.SetToolTip(LblCH4, "For FM REPEATER on 10m/6m please config your channels!") ' add  tooltip
        toolTip1.SetToolTip(LblCH5, "For FM REPEATER on 10m/6m please config your channels!") ' add  tooltip
        toolTip1.SetToolTip(LblCH6, "Read the actual VFO MAIN & SUB config for your DEFAULT EXIT!") ' add  tooltip
        toolTip1.SetToolTip(CmbTimerScanCH, "Scanner timer in seconds!") ' add  tooltip

        toolTip1.SetToolTip(HScrollBar25, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar28, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar31, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar34, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar37, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar40, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!") ' add  tooltip

        toolTip1.SetToolTip(Button156, "VC-TUNE ON/OFF: YAESU BUG only from 008 to 169 and not 0-255 also via RADIO MENU!") ' add  tooltip
        toolTip1.SetToolTip(Button159, "VC-TUNE ON/OFF: YAESU BUG only from 008 to 169 and not 0-255 also via RADIO MENU!") ' add  tooltip
        toolTip1.SetToolTip(Button160, "CENTER VC-TUNE to selected FREQUENCY") ' add  tooltip
        toolTip1.SetToolTip(Button161, "CENTER VC-TUNE to selected FREQUENCY") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar45, "VC-TUNE UP/DW STEP 0 to 9") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar46, "VC-TUNE UP/DW STEP 0 to 9") ' add  tooltip

        toolTip1.SetToolTip(LblTEMP, "DoubleCLICK to change default from Celsius to Fahrenheit") ' add  tooltip
        toolTip1.SetToolTip(PBtemp, "DoubleCLICK on C or F to change default from Celsius to Fahrenheit") ' add  tooltip

        toolTip1.SetToolTip(Label224, "DoubleCLICK for 700Hz PITCH default") ' add  tooltip


        toolTip1.SetToolTip(Label182, "CW speed WPM") ' add  tooltip
        toolTip1.SetToolTip(HScrollBar42, "CW speed WPM") ' add  tooltip
        toolTip1.SetToolTip(Button173, "CLICK to change AM - FM - FM-N for RPT") ' add  tooltip

        toolTip1.SetToolTip(ChkRPT, "AUTOREPEAT KEYER [ON/OFF]") ' add  tooltip
        toolTip1.SetToolTip(CmbKeyer, "AUTOREPEAT KEYER FH2 msg number [1-2-3-4-5]") ' add  tooltip
        toolTip1.SetToolTip(TxtRPTsec, "AUTOREPEAT KEYER TIMER [TIMER in SECONDS] => ATTENTION: ADD the MSG lenght time to the loop!!!") ' add  tooltip
        toolTip1.SetToolTip(Label45, "CLICK ALSO HERE TO STOP AUTOREPEAT/BEACON KEYER [OFF]") ' add  tooltip
        toolTip1.SetToolTip(Button135, "PLAY KEYER 1 / CTRL-1 START MSG 1 REPEAT/BEACON MODE") ' add  tooltip
        toolTip1.SetToolTip(Button136, "PLAY KEYER 2 / CTRL-2 START MSG 2 REPEAT/BEACON MODE") ' add  tooltip
        toolTip1.SetToolTip(Button137, "PLAY KEYER 3 / CTRL-3 START MSG 3 REPEAT/BEACON MODE") ' add  tooltip
        toolTip1.SetToolTip(Button138, "PLAY KEYER 4 / CTRL-4 START MSG 4 REPEAT/BEACON MODE") ' add  tooltip
        toolTip1.SetToolTip(Button139, "PLAY KEYER 5 / CTRL-5 START MSG 5 REPEAT/BEACON MODE") ' add  tooltip
        toolTip1.SetToolTip(Button140, "STOP KEYER OFF") ' add  tooltip
        toolTip1.SetToolTip(ChkPolling, "Polling RS232 request (400ms default) ON/OFF (use only if you use the RS232 (not implemented from Yaesu in RS232 or for POLLING slow latency)") ' add  tooltip
        toolTip1.SetToolTip(TxtPollingMS, "Polling CAT TIMER in ms (Milliseconds for CAT COM/USB and RS232). Default 400ms at 38400bd!") ' add  tooltip


        toolTip1.SetToolTip(Button158, "ON/OFF BREAK-IN FOR KEYBOARD FH2 OR CW KEY TX") ' add  tooltip
        toolTip1.SetToolTip(Button157, "CW BREAK-IN SEMI(black)/FULL(red) check DELAY in RADIO MENU") ' add  tooltip


        toolTip1.SetToolTip(ChkFT8Band, "CHECK=<FT8> frequency or UNCHECK=<3x SWITCH> fixed/pre-stored BAND (on selected <MAIN> or <SUB>)") ' add  tooltip


        toolTip1.SetToolTip(LblBusySub, "BUSY/STBY SQUELCH RX ON/OFF") ' add  tooltip
        toolTip1.SetToolTip(LblBusy, "BUSY/STBY SQUELCH RX ON/OFF") ' add  tooltip


        toolTip1.SetToolTip(Button1, "ON/OFF FREEZE SCREEN MONITOR") ' add  tooltip

        toolTip1.SetToolTip(Button170, "SPLIT ON/OFF for TX MAIN or TX SUB") ' add  tooltip
        toolTip1.SetToolTip(Button171, "SPLIT ON/OFF and ADD THE SPLIT 1-2-4 or 5-10kHz/MODE CW FSK PHONE to SUB BAND to VFO-B") ' add  tooltip
        toolTip1.SetToolTip(ChkSplit, "For DUPE CW-FSK-PHONE SPLIT: UNCHECKED=1-2-5kHz or x2 CHECKED=2-4-10kHz") ' add  tooltip

        toolTip1.SetToolTip(HScrollBar48, "WATERFALL MONITOR LEVEL") ' add  tooltip


        ' keyer

        If Trial = "0" Then
            ' In trial mode the labels for keys 2 to 5 warn that only key 1 can be saved.
            toolTip1.SetToolTip(Label233, "CLICK to SAVE CW KEYER 1") ' add  tooltip
            toolTip1.SetToolTip(Label234, "CLICK to SAVE CW KEYER 2 (only KEY 1 without register)") ' add  tooltip
            toolTip1.SetToolTip(Label235, "CLICK to SAVE CW KEYER 3 (only KEY 1 without register)") ' add  tooltip
            toolTip1.SetToolTip(Label236, "CLICK to SAVE CW KEYER 4 (only KEY 1 without register)") ' add  tooltip
            toolTip1.SetToolTip(Label237, "CLICK to SAVE CW KEYER 5 (only KEY 1 without register)") ' add  tooltip
        Else
            toolTip1.SetToolTip(Label233, "CLICK to SAVE CW KEYER 1") ' add  tooltip
            toolTip1.SetToolTip(Label234, "CLICK to SAVE CW KEYER 2") ' add  tooltip
            toolTip1.SetToolTip(Label235, "CLICK to SAVE CW KEYER 3") ' add  tooltip
            toolTip1.SetToolTip(Label236, "CLICK to SAVE CW KEYER 4") ' add  tooltip
            toolTip1.SetToolTip(Label237, "CLICK to SAVE CW KEYER 5") ' add  tooltip
        End If

        toolTip1.SetToolTip(BtClarifier, "CLARIFIER OFF RX TX RTX MAIN - RIGHT CLICK TO CLEAR SUB") ' add  tooltip
        toolTip1.SetToolTip(BtClarifierSub, "CLARIFIER OFF RX TX RTX SUB - RIGHT CLICK TO CLEAR SUB (CLAR problem FOR FTDX10 FT710 please read the info on our web HISTORY!") ' add  tooltip

        toolTip1.SetToolTip(BtEQtab, "MICROPHONE CHART view of the Parametric Equalizer EQ1 EQ2 EQ3") ' add  tooltip
        toolTip1.SetToolTip(BtEQtab, "PROCESSOR CHART view of the Parametric Equalizer pEQ1 pEQ2 pEQ3") ' add  tooltip

        toolTip1.SetToolTip(frmMonitor.CheckBox1, "Always on TOP") ' add  tooltip
        toolTip1.SetToolTip(Button175, "START EXT RADIO SCREEN/MONITOR WINDOW") ' add  tooltip
        toolTip1.SetToolTip(ButtonStart, "START IN-APP RADIO SCREEN/MONITOR WINDOW") ' add  tooltip
        toolTip1.SetToolTip(TextBox1, "INFO TEXT FOR USB DEVICE") ' add  tooltip
        toolTip1.SetToolTip(ComboBoxSources, "USB VIDEO CAPTURE DEVICES") ' add  tooltip
        toolTip1.SetToolTip(ComboBoxModes, "USB VIDEO MODES (YAESU DVI-D>HDMI setup MENU for 800x600 or 640x480") ' add  tooltip
        toolTip1.SetToolTip(ChkOnTop, "Always On Top!") ' add  tooltip

        toolTip1.SetToolTip(ChkAutostart, "CHECK TEMPERATURE FOR FTDX101D/MP DURING RADIO POWER OFF!") ' add  tooltip

        toolTip1.SetToolTip(HScrollBar48, "WATERFALL LEVEL for MAIN/SUB") ' add  tooltip
        toolTip1.SetToolTip(Label248, "SystemInfo: Number of forced CAT polling requests from software! (0-100)") ' add  tooltip
        toolTip1.SetToolTip(Label271, "SystemInfo: Number of CAT received as <?;>! (0-100)") ' add  tooltip

        toolTip1.SetToolTip(Label282, "SystemInfo: WiFi Antenna Switch request if frequency label MAIN/SUB/TX change! (0-100)") ' add  tooltip

        toolTip1.SetToolTip(Label222, "SystemInfo: ANTenna 1-2-3 Switch request if frequency label MAIN/SUB/TX change! (0-100)") ' add  tooltip

        toolTip1.SetToolTip(Label9, "AF GAIN click for 0") ' add  tooltip
        toolTip1.SetToolTip(Label16, "AF GAIN click for 0") ' add  tooltip

        toolTip1.SetToolTip(Label225, "RF GAIN click for 0") ' add  tooltip
        toolTip1.SetToolTip(Label226, "RF GAIN click for 0") ' add  tooltip
        toolTip1.SetToolTip(Label232, "SQ GAIN click for 0") ' add  tooltip
        toolTip1.SetToolTip(Label231, "SQ GAIN click for 0") ' add  tooltip

        toolTip1.SetToolTip(Button189, "OPEN THE EXTERNAL MACRO WINDOW") ' add  tooltip
        toolTip1.SetToolTip(Button177, "SEND MACRO 1") ' add  tooltip
        toolTip1.SetToolTip(Button178, "SEND MACRO 2") ' add  tooltip
        toolTip1.SetToolTip(Button179, "SEND MACRO 3") ' add  tooltip
        toolTip1.SetToolTip(Button180, "SEND MACRO 4") ' add  tooltip
        toolTip1.SetToolTip(Button181, "SEND MACRO 5") ' add  tooltip
        toolTip1.SetToolTip(Button182, "SEND MACRO 6") ' add  tooltip
        toolTip1.SetToolTip(Button183, "SEND MACRO 7") ' add  tooltip
        toolTip1.SetToolTip(Button184, "SEND MACRO 8") ' add  tooltip
        toolTip1.SetToolTip(Button185, "SEND MACRO 9") ' add  tooltip
        toolTip1.SetToolTip(Button186, "SEND MACRO 10") ' add  tooltip
        toolTip1.SetToolTip(Button187, "SEND MACRO 11") ' add  tooltip
        toolTip1.SetToolTip(Button188, "SEND MACRO 12") ' add  tooltip

        toolTip1.SetToolTip(BtTUNE, "TUNE Panel: Toggle TX ON/OFF (Power in W/FM), then restore previous RX mode and power") ' add  tooltip
        toolTip1.SetToolTip(TxtTunePower, "POWER for TUNE: check 005 W to 100/200 W (TX TUNE POWER)") ' add  tooltip

        toolTip1.SetToolTip(PictureBox6, "Open PC AUDIO CONTROL for RX/TX sound card!") ' add  tooltip

        toolTip1.SetToolTip(Label265, "Press F1-5 PC KEY to SEND CW KEYER MSG") ' add  tooltip
        toolTip1.SetToolTip(Label266, "Press F1-5 PC KEY to SEND CW KEYER MSG") ' add  tooltip
        toolTip1.SetToolTip(Label267, "Press F1-5 PC KEY to SEND CW KEYER MSG") ' add  tooltip
        toolTip1.SetToolTip(Label268, "Press F1-5 PC KEY to SEND CW KEYER MSG") ' add  tooltip
        toolTip1.SetToolTip(Label269, "Press F1-5 PC KEY to SEND CW KEYER MSG") ' add  tooltip

        toolTip1.SetToolTip(Button3, "CAT MENU request for 'EX' commands") ' add  tooltip
        toolTip1.SetToolTip(Button2, "KEYER MSG for CW") ' add  tooltip
        toolTip1.SetToolTip(Button25, "KEYER MSG for RTTY") ' add  tooltip
        toolTip1.SetToolTip(Button46, "KEYER MSG for PSK") ' add  tooltip

        toolTip1.SetToolTip(CbScrollCMD, "Monitor ALL CAT POLLING <INPUT>") ' add  tooltip
        toolTip1.SetToolTip(CbScrollSPE, "Monitor the special CAT POLLING <OUTPUT> TO EXT1 and EXT2 NULLMODEM COM") ' add  tooltip
        toolTip1.SetToolTip(Button22, "Force CAT AI ON") ' add  tooltip
        toolTip1.SetToolTip(Button23, "Force CAT AI OFF") ' add  tooltip
        toolTip1.SetToolTip(Button149, "CLEAR ALL CAT TEXT WINDOW!") ' add  tooltip
        toolTip1.SetToolTip(Button146, "CLEAR ALL CAT TEXT WINDOW!") ' add  tooltip
        toolTip1.SetToolTip(Button147, "CLEAR ALL CAT TEXT WINDOW!") ' add  tooltip
        toolTip1.SetToolTip(TxtCAT, "SCROLL ONLY THIS COMMAD - ENTER CAT command") ' add  tooltip
        toolTip1.SetToolTip(TxtCatTX, "Send this CAT command to transceiver with or without ';' on end command!") ' add  tooltip
        toolTip1.SetToolTip(TxtCatTXtx, "Send this CAT command to transceiver with or without ';' on end command!") ' add  tooltip

        toolTip1.SetToolTip(CmbWiFiANT160, "WiFi ANTENNA SWITCH 160m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT80, "WiFi ANTENNA SWITCH 80m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT60, "WiFi ANTENNA SWITCH 60m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT40, "WiFi ANTENNA SWITCH 40m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT30, "WiFi ANTENNA SWITCH 30m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT20, "WiFi ANTENNA SWITCH 20m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT17, "WiFi ANTENNA SWITCH 17m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT15, "WiFi ANTENNA SWITCH 15m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT12, "WiFi ANTENNA SWITCH 12m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT10, "WiFi ANTENNA SWITCH 10m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT6, "WiFi ANTENNA SWITCH 6m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT4, "WiFi ANTENNA SWITCH 4m") ' add  tooltip
        toolTip1.SetToolTip(CmbWiFiANT0, "WiFi ANTENNA SWITCH BCL") ' add  tooltip

        toolTip1.SetToolTip(ChkAntMain, "Auto change FTDX101 ANT1-2-3 from frequency/band") ' add  tooltip
        toolTip1.SetToolTip(ChkAntWiFi, "Auto change ANT1-8 from frequency/band using a WiFi Antenna Switch (info by owner@mail.example)") ' add  tooltip
        toolTip1.SetToolTip(LblDetectFreq, "Frequency antenna switch detected") ' add  tooltip
        toolTip1.SetToolTip(LblDetectBand, "Band antenna switch detected") ' add  tooltip
        toolTip1.SetToolTip(LblDetectAnt, "Antenna switch MAIN 1-3 (FTDX101D/MP)") ' add  tooltip
        toolTip1.SetToolTip(LblDetectAntSub, "Antenna switch SUB 1-3 (FTDX101D/MP)") ' add  tooltip

        toolTip1.SetToolTip(LblDetectAntWifi, "WiFi antenna switch number 1-8 (info owner@mail.example)") ' add  tooltip

        toolTip1.SetToolTip(Label283, "WiFi antenna switch 1-8 (info for hardware owner@mail.example)") ' add  tooltip

        toolTip1.SetToolTip(BtMain, "Select antenna for MAIN VFO only") ' add  tooltip
        toolTip1.SetToolTip(BtSub, "Select antenna for SUB VFO only") ' add  tooltip
        toolTip1.SetToolTip(BtMainSub, "Select antenna for MAIN and SUB VFO") ' add  tooltip
        toolTip1.SetToolTip(BtTX, "Select antenna for TX VFO only") ' add  tooltip
        toolTip1.SetToolTip(TextBox14, "IP with or without http:// - for https:// please include it!") ' add  tooltip
        toolTip1.SetToolTip(TextBox15, "NAT port number") ' add  tooltip

        toolTip1.SetToolTip(TXTantWifi1, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi2, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi3, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi4, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi5, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi6, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi7, "Default address") ' add  tooltip
        toolTip1.SetToolTip(TXTantWifi8, "Default address") ' add  tooltip

        toolTip1.SetToolTip(BtExport, "EXPORT TEXT DATA to EXCEL or CLIPBOARD or EXIT") ' add  tooltip


        toolTip1.SetToolTip(TextBox16, "MINIMUM TEMPERATURE (in degrees) to be maintained for 4 seconds before shutting down the FTDX101 from 20°C to 50°C (DEFAULT <38°C") ' add  tooltip
        toolTip1.SetToolTip(CmbPortPTT, "Select the desired <COMxx> or text <CAT MX1;> or <CAT TX1;> to use remote PTT") ' add  tooltip

        toolTip1.SetToolTip(RadioButtonRtsPTT, "Enable PTT via RTS on the COM port.") ' add  tooltip
        toolTip1.SetToolTip(RadioButtonDtrPTT, "Enable PTT via DTR on the COM port.") ' add  tooltip

        toolTip1.SetToolTip(Button208, "Resize the window to the default view (x1) if enlarged.") ' add  tooltip

        ' Imposta il tooltip associato al controllo ChkPlayTxMonitor
        toolTip1.SetToolTip(ChkPlayTxMonitor, "PLAY the TX AUDIO add MONITOR output device (in addition to TX output to transceiver)") ' add  tooltip

        toolTip1.SetToolTip(btnRec, "REC/STOP audio RX") ' add  tooltip
        toolTip1.SetToolTip(btnPlay, "PLAY MONITOR / STOP REC RX audio") ' add  tooltip
        toolTip1.SetToolTip(btnPlayTx, "PLAY TX audio to TRANSCIVER (ADD MONITOR output device if checked)") ' add  tooltip
        toolTip1.SetToolTip(BtnLoad, "LAOD WAV audio") ' add  tooltip
        toolTip1.SetToolTip(btnSave, "SAVE RECEIVED or LOAD AUDIO to PC WAV FILE") ' add  tooltip

        toolTip1.SetToolTip(BtKeyF1, "SEND KeyF1.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF2, "SEND KeyF2.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF3, "SEND KeyF3.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF4, "SEND KeyF4.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF5, "SEND KeyF5.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF6, "SEND KeyF6.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF7, "SEND KeyF7.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF8, "SEND KeyF8.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF9, "SEND KeyF9.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF10, "SEND KeyF10.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF11, "SEND KeyF11.wav to TX") ' add  tooltip
        toolTip1.SetToolTip(BtKeyF12, "SEND KeyF12.wav to TX") ' add  tooltip

        ' These values are selected only if the combo has an entry equal to them.
        CmbCodeCH1.SelectedItem = "000 67.0"
        CmbCodeCH2.SelectedItem = "000 67.0"
        CmbCodeCH3.SelectedItem = "000 67.0"
        CmbCodeCH4.SelectedItem = "000 67.0"
        CmbCodeCH5.SelectedItem = "000 67.0"
        CmbTimerScanCH.SelectedItem = "1.5"

        ' Blocks the UI thread for half a second during load.
        System.Threading.Thread.Sleep(500) ' sleep for 500ms for port chance...


        Dim portnames As Object
        SerialPort1.Close()
        portnames = IO.Ports.SerialPort.GetPortNames()
        ' UBound of an empty array is -1, so with no serial ports the loop does not run and the
        ' combo stays empty.
        For i As Integer = 0 To UBound(portnames)
            CmbPort.Items.Add(portnames(i)) 'added combo1m
        Next
        SerialPort2.Close()
        portnames = IO.Ports.SerialPort.GetPortNames()
        For i As Integer = 0 To UBound(portnames)
            CmbPort2.Items.Add(portnames(i)) 'added combo1m
        Next

        SerialPort3.Close()
        portnames = IO.Ports.SerialPort.GetPortNames()
        For i As Integer = 0 To UBound(portnames)
            CmbPort3.Items.Add(portnames(i)) 'added combo1m
        Next

        'INIT PTT SETTINGS
        If SerialPort4.IsOpen Then
            SerialPort4.Close()  ' Close if already open
        End If

        ' RTS and DTR are the lines used for PTT (see the RTS/DTR radio buttons). Both are held
        ' low so the port does not key the transmitter when it is opened later.
        SerialPort4.RtsEnable = False
        SerialPort4.DtrEnable = False

        ' Add available COM ports to the combo box
        portnames = IO.Ports.SerialPort.GetPortNames()
        '  PTT Added management text CAT for Yaesu
        CmbPortPTT.Items.Add("CAT>MX1")
        CmbPortPTT.Items.Add("CAT>TX1")
        For i As Integer = 0 To UBound(portnames)
            CmbPortPTT.Items.Add(portnames(i))
        Next

        sExtra = ""
        s = ""
        Me.Visible = True

        ' The port combos are filled before LoadSettings, and their text is read only after
        ' LoadSettings and LoadSettings2 have run.
        LoadSettings()
        If Trial = "0" Then
            ' The message box is modal, so the rest of the load waits until it is closed.
            MsgBox("Not ALL OPTIONS JET ACTIVE - TRIAL TEST RELEASE", MsgBoxStyle.Information)
            VersioneTrial()
        End If

        If Trial <> "1" Then
            RegisterToolStripMenuItem.ForeColor = Color.Red

        End If

        If Trial = "1" Then
            ' The preset is loaded only on the registered path.
            LoadPreset() ' default manual set 
        End If


        Spegnere = 0

        PictureBox2.BringToFront()
        Label241.BringToFront()
        Label242.BringToFront()
        Label243.BringToFront()
        CmbSPAN.SendToBack()
        CmbSPAN2.SendToBack()

        Label283.Text = "WIFI ANTENNA: OFF"

        EnumerateVideoDevices()
        LoadSettings2()

        CacheKeyBaseColors()
        For i As Integer = 1 To 12
            RefreshKeyColor(i)
        Next

        COMPort1 = CmbPort.Text.Trim
        ' An empty choice leaves SerialPort1's PortName unchanged.
        If Not String.IsNullOrEmpty(COMPort1) Then
            SerialPort1.PortName = COMPort1
            ' The radio port runs with RTS and DTR low and no flow control, so writes never wait
            ' on RTS/CTS or XON/XOFF.
            SerialPort1.RtsEnable = False
            SerialPort1.DtrEnable = False
            SerialPort1.Handshake = IO.Ports.Handshake.None
        End If

        COMPort2 = CmbPort2.Text.Trim
        If Not String.IsNullOrEmpty(COMPort2) Then SerialPort2.PortName = COMPort2

        ' CmbPort3's choice is kept in COMPort4 and applied to SerialPort3.
        COMPort4 = CmbPort3.Text.Trim
        If Not String.IsNullOrEmpty(COMPort4) Then SerialPort3.PortName = COMPort4

        COMportPTT = CmbPortPTT.Text
        ' A name from the list that starts with neither "COM" nor "CAT" leaves the PortName
        ' unchanged but still takes the ControlloPTT branch below.
        If COMportPTT.StartsWith("COM") Then SerialPort4.PortName = COMportPTT

        ' Forced low again after the port name may have changed, before any PTT mode is applied.
        SerialPort4.DtrEnable = False
        SerialPort4.RtsEnable = False

        ' PTT by CAT command does not use the serial lines, so SerialPort4 is closed and the line
        ' choices are cleared and hidden.
        If CmbPortPTT.Text.StartsWith("CAT") Then
            If SerialPort4.IsOpen Then
                SerialPort4.DtrEnable = False
                SerialPort4.RtsEnable = False
                SerialPort4.Close()  ' Close only if it was open
            End If

            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False

            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False

            RadioButtonRtsPTT.Visible = False
            RadioButtonDtrPTT.Visible = False
        Else
            ' Only reached for non-CAT choices.
            ControlloPTT()
        End If

        ' Started only after ports and settings are in place, just before the load is marked
        ' finished.
        TimerWifiCheck.Start()

        isLoading = False 'FINE CARICAMENTO


        ' Keeps the normal path out of the error handler.
        Exit Sub

Err_Renamed:

        ' On any load error the user sees only this message. Load is not resumed, so later steps
        ' such as the port setup and the WiFi timer start may not have run.
        MessageBox.Show("LOAD Error: Possible COM ERROR Or DEMO/TRIAL" & Environment.NewLine & Environment.NewLine & "PLEASE CHECK COM PORT Or CONTACT SUPPORT WITH THIS INFO And THANKS TO REGISTER SOFTWARE!", "LOAD ERROR", MessageBoxButtons.OK, MessageBoxIcon.Warning)


    End Sub


End Class

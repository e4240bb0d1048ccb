' Prepares the main window of a radio control program when it first loads, running every step in a
' fixed order inside one error trap. It brings back a window that was closed while minimized and
' gathers the 28 numbered CAT text boxes and their result boxes into two collections. It then
' decides the registered or trial state by comparing MemoKey with MemoKey3 after EnCript and
' DeCript, and uses that state to set the title, the Timer3 state and a long list of tool tips.
' Next it fills the four COM port lists and binds SerialPort1 to SerialPort4 to the combo texts,
' loads saved settings in two passes, and either turns off line-driven PTT or hands over to
' ControlloPTT. The isLoading flag brackets the whole sequence and is cleared only if every step
' succeeds.
Imports System.IO.File
Imports System.IO
Imports System.IO.Ports
Imports System.Threading
Imports System.Data.OleDb
Imports System.Math
Imports System.Security.Cryptography
Imports System.Environment
Imports System.Reflection.Assembly
Imports System.Drawing
Imports AForge.Video.DirectShow
Imports System.Net.Http
Imports System.Text.RegularExpressions
Imports System.Runtime.InteropServices

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Unstructured error handling: any runtime error below jumps straight to errorel and skips
        ' every later step, including the reset of isLoading, the settings loads and the PTT
        ' setup.
        On Error GoTo errorel
        ' Raised first and lowered only at the normal exit, so for the whole of this method the
        ' flag marks changes as coming from load time and not from later use.
        isLoading = True
        ' If the form starts minimized, the user is told, and the window is moved to (100, 100)
        ' and set back to Normal so it opens on screen.
        If Me.WindowState = System.Windows.Forms.FormWindowState.Minimized Then
            MsgBox("Software window closed as minimized..." & vbNewLine & vbNewLine & "Restart location...")
            Me.Location = New Point(100, 100)
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If
        ' Windows places a minimized window at (-32000, -32000). A location read back with both
        ' coordinates at that value means the window was saved while minimized and would otherwise
        ' open off screen. The recovery is the same as above, shown with an information icon.
        If Me.Location.X = -32000 And Me.Location.Y = -32000 Then
            MsgBox("Soft Cat&Splitter was closed as minimized..." & vbNewLine & vbNewLine & "Restart location...", MsgBoxStyle.Information)
            Me.Location = New Point(100, 100)
            Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        End If


        ' Builds CatBox from the controls named TxtCat1 to TxtCat28 on TabPage1, found by name
        ' through the Controls indexer. The positional Add with empty key, before and after
        ' arguments appends, so the entry order follows the numbers 1 to 28. Renaming one of these
        ' controls changes what is found here without any compile error.
        Dim T As Integer
        For T = 1 To 28
            CatBox.Add(TabPage1.Controls("TxtCat" & T), , , )
            ' DoEvents lets the window handle pending messages between additions. This keeps it
            ' responsive, but it also lets other queued event handlers run in the middle of this
            ' load.
            Application.DoEvents()
        Next T



        ' Same pattern for TxtCatResult1 to TxtCatResult28, so entry N of CatBox and entry N of
        ' CatBoxResult both come from controls carrying the same number N.
        Dim U As Integer
        For U = 1 To 28
            CatBoxResult.Add(TabPage1.Controls("TxtCatResult" & U), , , )
            Application.DoEvents()
        Next U

        ' Trial starts at "0", the trial state. Only the key comparison below switches it, and
        ' every later branch in this method reads it.
        Trial = "0"

        ' Timer3 is started unconditionally here and is stopped below only in the registered
        ' branch, so after load it runs exactly while Trial stays "0".
        Timer3.Start()

        ' Makes sure the AppPath2 folder exists before anything later can use it. CreateDirectory
        ' also creates missing parent folders.
        If Directory.Exists(AppPath2) = False Then
            Directory.CreateDirectory(AppPath2)
        End If

        ' EnCript runs before DeCript, and both run before MemoKey is compared with MemoKey3, so
        ' the comparison sees whatever values these two calls leave behind.
        EnCript()
        DeCript()

        ' An exact match of the two keys is the only way Trial becomes 1 in this method. Any
        ' mismatch keeps the trial state.
        If MemoKey = MemoKey3 Then
            Trial = 1
        End If


        ' The designer's title text is extended rather than replaced, first with the version
        ' string and then with either a trial marker or the registered name held in NomeKey. In
        ' the trial branch Timer3.Start repeats the earlier start, while the registered branch
        ' stops the timer.
        If Trial = "0" Then
            Me.Text = Me.Text & " CAT & SPLITTER " & Versione & " © Mario Rossi info@radiosoft.example " & "<LIMITED DEMO TRIAL>"
            Timer3.Start()
        ElseIf Trial = "1" Then
            Me.Text = Me.Text & " CAT & SPLITTER " & Versione & " © Mario Rossi info@radiosoft.example " & "<REGISTERED:  " & NomeKey & ">"

            Timer3.Stop()
        End If

        ' Tool tip timing in milliseconds: a tip stays up for 10 seconds and appears 100 ms after
        ' the pointer rests on a control. Moving to the next control shows its tip after 500 ms.
        ' ShowAlways displays tips even when this form is not the active window.
        toolTip1.AutoPopDelay = 10000
        toolTip1.InitialDelay = 100
        toolTip1.ReshowDelay = 500
        toolTip1.ShowAlways = True

        'Set up the ToolTip text for the Object.
        toolTip1.SetToolTip(Me.CmbPort, "COM PORT (USB) FROM YAESU TRANSCEIVER TO PC: NORMAL CONNECTION USB or RS232 or USB VIRTUAL PORT")
        ' SetToolTip keeps one text per control, so when a control appears twice in this list the
        ' later call wins. For example, Button8 ends up with the sub band text given further down,
        ' and Button28 and Button85 likewise keep their second texts.
        toolTip1.SetToolTip(Me.CmbPort2, "COM PORT: Exemple SPE/EXT1 TO DB9 PC (NOTE: with NULLMODEM on RS232 DB9)")
        toolTip1.SetToolTip(Me.CmbPort3, "COM PORT: Exemple EXT2 TO DB9 PC (NULLMODEM: PLEASE check your PIN hardware manual!)")
        toolTip1.SetToolTip(Me.BtPO, "Meter Power Display - CAT COMMAND FOR POWER HAS A YAESU FW BUG")
        toolTip1.SetToolTip(Me.BtTEMP, "Temperature Display (For FTDX101MP/D only!")
        toolTip1.SetToolTip(Me.BtSWR, "Meter SWR Display")
        toolTip1.SetToolTip(Me.BtALC, "Meter ALC Display")
        toolTip1.SetToolTip(Me.BtCOMP, "Meter COMP Display")
        toolTip1.SetToolTip(Me.BtID, "Meter ID Display")
        toolTip1.SetToolTip(Me.BtVDD, "Meter VDD Display")
        toolTip1.SetToolTip(Me.HScrollBar1, "Change Power Output")
        toolTip1.SetToolTip(Me.Button66, "CONTOUR MAIN ON/OFF")
        toolTip1.SetToolTip(Me.Button87, "CONTOUR SUB ON/OFF")
        toolTip1.SetToolTip(Me.Button65, "NOTCH MAIN ON/OFF")
        toolTip1.SetToolTip(Me.Button67, "NB MAIN ON/OFF")
        toolTip1.SetToolTip(Me.Button88, "NB SUB ON/OFF")
        toolTip1.SetToolTip(Me.Button79, "DNR MAIN ON/OFF")
        toolTip1.SetToolTip(Me.Button84, "DNR SUB ON/OFF")
        toolTip1.SetToolTip(Me.Button78, "DNF MAIN ON/OFF")
        toolTip1.SetToolTip(Me.Button83, "DNF SUB ON/OFF")
        toolTip1.SetToolTip(Me.Button13, "POWER AND COM ON/OFF")
        toolTip1.SetToolTip(Me.HScrollBarVolA, "Volume AF Gain MAIN 0-255")
        toolTip1.SetToolTip(Me.HScrollBarVolB, "Volume AF Gain SUB 0-255")
        toolTip1.SetToolTip(Me.Button70, "On CW MODE, go to your PITCH")
        toolTip1.SetToolTip(Me.HScrollBar7, "DNR Level")
        toolTip1.SetToolTip(Me.Button6, "OPEN CAT EXT A to COM PORT ON/OFF")
        toolTip1.SetToolTip(Me.Button145, "OPEN CAT EXT B to COM PORT ON/OFF")
        toolTip1.SetToolTip(Me.Button74, "ANT 1 MAIN")
        toolTip1.SetToolTip(Me.Button63, "ANT 2 MAIN")
        toolTip1.SetToolTip(Me.Button40, "ANT 3/x MAIN")
        toolTip1.SetToolTip(Me.Button91, "ANT 1 SUB")
        toolTip1.SetToolTip(Me.Button90, "ANT 2 SUB")
        toolTip1.SetToolTip(Me.Button89, "ANT 3/x SUB")
        toolTip1.SetToolTip(Me.Button64, "NOTCH MAIN NARROW/WIDE")
        toolTip1.SetToolTip(Me.Button85, "NOTCH SUB NARROW/WIDE")
        toolTip1.SetToolTip(Me.BtAGCauto1, "MAIN AGC AUTO")
        toolTip1.SetToolTip(Me.BtAGCfast1, "MAIN AGC FAST")
        toolTip1.SetToolTip(Me.BtAGCmid1, "MAIN AGC MID")
        toolTip1.SetToolTip(Me.BtAGCslow1, "MAIN AGC SLOW")
        toolTip1.SetToolTip(Me.BtAGCauto2, "SUB AGC AUTO")
        toolTip1.SetToolTip(Me.BtAGCfast2, "SUB AGC FAST")
        toolTip1.SetToolTip(Me.BtAGCmid2, "SUB AGC MID")
        toolTip1.SetToolTip(Me.BtAGCslow2, "SUB AGC SLOW")
        toolTip1.SetToolTip(Me.PictureBox1, "USE YOUR SPE<>CAT CABLE WITH 3 wire DB9male<>DB9female NULLMODEM")
        toolTip1.SetToolTip(Me.BtnVRrfSQ, "RF GAIN or SQUELCH ON RADIO KNOB")
        toolTip1.SetToolTip(Me.BtWidthA, "CLICK WIDTH for RESET WD")
        toolTip1.SetToolTip(Me.BtShiftA, "CLICK SHIFT for RESET SH")
        toolTip1.SetToolTip(Me.Button73, "ATT MAIN")
        toolTip1.SetToolTip(Me.Button34, "ATT SUB")
        toolTip1.SetToolTip(Me.Button69, "TUNER ON/OFF - not working on 70MHz or HI-SWR")
        toolTip1.SetToolTip(Me.Button68, "TUNE ANTENNA - not working on 70MHz or HI-SWR")
        toolTip1.SetToolTip(Me.Button5, "IPO ON/OFF AMP1 AMP2")
        toolTip1.SetToolTip(Me.Button8, "ATT OFF -6db -12db -18db")
        toolTip1.SetToolTip(Me.HScrollBar10, "MAIN CONTOUR FREQ")
        toolTip1.SetToolTip(Me.HScrollBar15, "SUB CONTOUR FREQ")
        toolTip1.SetToolTip(Me.HScrollBar9, "CONTOUR WIDTH")
        toolTip1.SetToolTip(Me.HScrollBar14, "CONTOUR WIDTH")
        toolTip1.SetToolTip(Me.HScrollBar5, "CONTOUR LEVEL CAT COMMAND MAIN=SUB")
        toolTip1.SetToolTip(Me.HScrollBar13, "CONTOUR LEVEL CAT COMMAND MAIN=SUB")
        toolTip1.SetToolTip(Me.Label42, "CLICK for CHANGE MOUSE SCROLL VFO-A VFO-B VFO-AB")
        toolTip1.SetToolTip(Me.RadioButton1, "Scroll MOUSE for change frequency")
        toolTip1.SetToolTip(Me.RadioButton2, "Scroll MOUSE for change frequency")
        toolTip1.SetToolTip(Me.RadioButton3, "Scroll MOUSE for change frequency")
        toolTip1.SetToolTip(Me.RadioButton4, "Scroll MOUSE for change frequency")
        toolTip1.SetToolTip(Me.BtBand0, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand1, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand2, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand3, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand4, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand5, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand6, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand7, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand8, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand9, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand10, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand11, "SELECTED MAIN BAND")
        toolTip1.SetToolTip(Me.BtBand12, "SELECTED MAIN BAND (This CAT <BS17;> it does not work: here only with <FT8 FREQ>")
        toolTip1.SetToolTip(Me.Button162, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.PBpo, "FTDX101 POWER CAT not exactly for problem on FirmWare!")
        toolTip1.SetToolTip(Me.Button30, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button29, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button28, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button10, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button26, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button24, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button21, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button9, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button14, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button12, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button11, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button8, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.Button7, "SELECTED MAIN BAND (This CAT <BS17;> it does not work: here only with <FT8 FREQ>")
        toolTip1.SetToolTip(Me.Button163, "SELECTED SUB BAND")
        toolTip1.SetToolTip(Me.LblModeMain, "SELECTED MAIN MODE with RIGHT/LEFT MOUSE CLICK to change (UP/DW) the PRIMARY MODE: AM FM USB LSB CW-U RTTY-L DATA-U")
        toolTip1.SetToolTip(Me.LblModeSub, "SELECTED SUB MODE with RIGHT/LEFT MOUSE CLICK To change (UP/DW) the PRIMARY MODE: AM FM USB LSB CW-U RTTY-L DATA-U - NOT AVAILABLE FOR FT991/A")
        toolTip1.SetToolTip(Me.Button28, "MIC PROCESSOR ON/OFF")
        toolTip1.SetToolTip(Me.Button86, "NOTCH Sub ON/OFF")
        toolTip1.SetToolTip(Me.Button85, "NOTCH NARROW/WIDE")
        toolTip1.SetToolTip(Me.HScrollBar12, "NOTCH FREQUENCY")
        toolTip1.SetToolTip(Me.Chk8chr, "SELECTED 8chr For the FREQUENCY CMD To COM EXT OLD 8chr HARDWARE")
        toolTip1.SetToolTip(Me.Chk8chr2, "SELECTED 8chr For the FREQUENCY CMD To OLD COM EXT 8chr HARDWARE")
        toolTip1.SetToolTip(Me.Button95, "The 1200kHz On the MAIN VFO A As a CAT problem On the FTdx101 CAT REPLY - click 2 time For good reply")
        toolTip1.SetToolTip(Me.Button92, "Roofing Filter MAIN")
        toolTip1.SetToolTip(Me.Button93, "Roofing Filter MAIN")
        toolTip1.SetToolTip(Me.Button94, "Roofing Filter MAIN")
        toolTip1.SetToolTip(Me.Button100, "Roofing Filter MAIN")
        toolTip1.SetToolTip(Me.Button101, "Roofing Filter Sub")
        toolTip1.SetToolTip(Me.Button99, "Roofing Filter Sub")
        toolTip1.SetToolTip(Me.Button97, "Roofing Filter Sub")
        toolTip1.SetToolTip(Me.Button98, "Roofing Filter Sub")
        toolTip1.SetToolTip(Me.Button96, "Roofing Filter Sub")
        toolTip1.SetToolTip(Me.VScrollBarRFA, "RF GAIN MAIN")
        toolTip1.SetToolTip(Me.VScrollBarRFB, "RF GAIN SUB")
        toolTip1.SetToolTip(Me.VScrollBarSQA, "SQUELCH MAIN")
        toolTip1.SetToolTip(Me.VScrollBarSQB, "SQUELCH SUB")
        toolTip1.SetToolTip(Me.CmbCatFormat1, "CAT format DATA TRANSFER from YAESU To EXT1 special other format, at moment YAESU only")
        toolTip1.SetToolTip(Me.CmbCatFormat2, "CAT format DATA TRANSFER from YAESU To EXT2 special other format, at moment YAESU only")
        toolTip1.SetToolTip(Me.Button172, "RELOAD CW KEYER 1-5")
        toolTip1.SetToolTip(Me.ChkRTS, "Check FTdx101 MENU FUNC > OPERATION SETTING > GENERAL And CAT RTS ON/OFF: better have it off")
        toolTip1.SetToolTip(Me.CbSWR, "SWR ALARM: If SWR > 2.8, then activate BEEP SOUND ALARM and display RED WINDOWS/MSG to indicate ALARM!")
        toolTip1.SetToolTip(Me.CbSWRpwr, "SWR ALARM POWER: If SWR > 2.8, set POWER and all I/O AUDIO to minimum!")
        toolTip1.SetToolTip(Me.Button134, "CW APF MAIN ON/OFF")
        toolTip1.SetToolTip(Me.Button142, "CW APF SUB ON/OFF")
        toolTip1.SetToolTip(Me.ChkCatFreq, "Check for to send TX FREQ to EXT1 & EXT2 - UnCheck for SEND ONLY MAIN RX FREQ.")
        toolTip1.SetToolTip(Me.HScrollBar21, "DATA USB PORT: <RPORT TX GAIN> DATA MODE PSK/DATA on USB rear port")
        toolTip1.SetToolTip(Me.HScrollBar22, "RTTY/DATA PORT: <DATA OUT LEVEL> TX GAIN ON DATA/RTTY rear port")
        toolTip1.SetToolTip(Me.BtMemPhone, "M3 - RIGHT click for SAVE AUDIO SETUP MEM for PHONE and LEFT click to RECALL memory")
        toolTip1.SetToolTip(Me.BtMemData, "M1 - RIGHT click for SAVE AUDIO SETUP MEM for DATA and LEFT click to RECALL memory")
        toolTip1.SetToolTip(Me.BtMemPhone2, "M4 - RIGHT click for SAVE AUDIO SETUP MEM for PHONE and LEFT click to RECALL memory")
        toolTip1.SetToolTip(Me.BtMemData2, "M2 - RIGHT click for SAVE AUDIO SETUP MEM for DATA and LEFT click to RECALL memory")
        toolTip1.SetToolTip(Me.LblCH1, "For FM REPEATER on 10m/6m please config your channels!")
        toolTip1.SetToolTip(Me.LblCH2, "For FM REPEATER on 10m/6m please config your channels!")
        toolTip1.SetToolTip(Me.LblCH3, "For FM REPEATER on 10m/6m please config your channels!")
        toolTip1.SetToolTip(Me.LblCH4, "For FM REPEATER on 10m/6m please config your channels!")
        toolTip1.SetToolTip(Me.LblCH5, "For FM REPEATER on 10m/6m please config your channels!")
        toolTip1.SetToolTip(Me.LblCH6, "Read the actual VFO MAIN & SUB config for your DEFAULT EXIT!")
        toolTip1.SetToolTip(Me.CmbTimerScanCH, "Scanner timer in seconds!")
        toolTip1.SetToolTip(Me.HScrollBar25, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!")
        toolTip1.SetToolTip(Me.HScrollBar28, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!")
        toolTip1.SetToolTip(Me.HScrollBar31, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!")
        toolTip1.SetToolTip(Me.HScrollBar34, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!")
        toolTip1.SetToolTip(Me.HScrollBar37, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!")
        toolTip1.SetToolTip(Me.HScrollBar40, "YAESU CAT BUG on EQ COMMAND: EqLevel via CAT only available -10 to +10 and via RADIO MENU -20 to +10!!")
        toolTip1.SetToolTip(Me.Button156, "VC-TUNE ON/OFF: YAESU BUG only from 008 to 169 and not 0-255 also via RADIO MENU!")
        toolTip1.SetToolTip(Me.Button159, "VC-TUNE ON/OFF: YAESU BUG only from 008 to 169 and not 0-255 also via RADIO MENU!")
        toolTip1.SetToolTip(Me.Button160, "CENTER VC-TUNE to selected FREQUENCY")
        toolTip1.SetToolTip(Me.Button161, "CENTER VC-TUNE to selected FREQUENCY")
        toolTip1.SetToolTip(Me.HScrollBar45, "VC-TUNE UP/DW STEP 0 to 9")
        toolTip1.SetToolTip(Me.HScrollBar46, "VC-TUNE UP/DW STEP 0 to 9")
        toolTip1.SetToolTip(Me.LblTEMP, "DoubleCLICK to change default from Celsius to Fahrenheit")
        toolTip1.SetToolTip(Me.PBtemp, "DoubleCLICK on C or F to change default from Celsius to Fahrenheit")
        toolTip1.SetToolTip(Me.Label224, "DoubleCLICK for 700Hz PITCH default")
        toolTip1.SetToolTip(Me.Label182, "CW speed WPM")
        toolTip1.SetToolTip(Me.HScrollBar42, "CW speed WPM")
        toolTip1.SetToolTip(Me.Button173, "CLICK to change AM - FM - FM-N for RPT")
        toolTip1.SetToolTip(Me.ChkRPT, "AUTOREPEAT KEYER [ON/OFF]")
        toolTip1.SetToolTip(Me.CmbKeyer, "AUTOREPEAT KEYER FH2 msg number [1-2-3-4-5]")
        toolTip1.SetToolTip(Me.TxtRPTsec, "AUTOREPEAT KEYER TIMER [TIMER in SECONDS] => ATTENTION: ADD the MSG lenght time to the loop!!!")
        toolTip1.SetToolTip(Me.Label45, "CLICK ALSO HERE TO STOP AUTOREPEAT/BEACON KEYER [OFF]")
        toolTip1.SetToolTip(Me.Button135, "PLAY KEYER 1 / CTRL-1 START MSG 1 REPEAT/BEACON MODE")
        toolTip1.SetToolTip(Me.Button136, "PLAY KEYER 2 / CTRL-2 START MSG 2 REPEAT/BEACON MODE")
        toolTip1.SetToolTip(Me.Button137, "PLAY KEYER 3 / CTRL-3 START MSG 3 REPEAT/BEACON MODE")
        toolTip1.SetToolTip(Me.Button138, "PLAY KEYER 4 / CTRL-4 START MSG 4 REPEAT/BEACON MODE")
        toolTip1.SetToolTip(Me.Button139, "PLAY KEYER 5 / CTRL-5 START MSG 5 REPEAT/BEACON MODE")
        toolTip1.SetToolTip(Me.Button140, "STOP KEYER OFF")
        toolTip1.SetToolTip(Me.ChkPolling, "Polling RS232 request (400ms default) ON/OFF (use only if you use the RS232 (not implemented from Yaesu in RS232 or for POLLING slow latency)")
        toolTip1.SetToolTip(Me.TxtPollingMS, "Polling CAT TIMER in ms (Milliseconds for CAT COM/USB and RS232). Default 400ms at 38400bd!")
        toolTip1.SetToolTip(Me.Button158, "ON/OFF BREAK-IN FOR KEYBOARD FH2 OR CW KEY TX")
        toolTip1.SetToolTip(Me.Button157, "CW BREAK-IN SEMI(black)/FULL(red) check DELAY in RADIO MENU")
        toolTip1.SetToolTip(Me.ChkFT8Band, "CHECK=<FT8> frequency or UNCHECK=<3x SWITCH> fixed/pre-stored BAND (on selected <MAIN> or <SUB>)")
        toolTip1.SetToolTip(Me.LblBusySub, "BUSY/STBY SQUELCH RX ON/OFF")
        toolTip1.SetToolTip(Me.LblBusy, "BUSY/STBY SQUELCH RX ON/OFF")
        toolTip1.SetToolTip(Me.Button1, "ON/OFF FREEZE SCREEN MONITOR")
        toolTip1.SetToolTip(Me.Button170, "SPLIT ON/OFF for TX MAIN or TX SUB")
        toolTip1.SetToolTip(Me.Button171, "SPLIT ON/OFF and ADD THE SPLIT 1-2-4 or 5-10kHz/MODE CW FSK PHONE to SUB BAND to VFO-B")
        toolTip1.SetToolTip(Me.ChkSplit, "For DUPE CW-FSK-PHONE SPLIT: UNCHECKED=1-2-5kHz or x2 CHECKED=2-4-10kHz")
        toolTip1.SetToolTip(Me.HScrollBar48, "WATERFALL MONITOR LEVEL")

        ' The five keyer labels get texts that depend on Trial. Keyers 2 to 5 carry the extra note
        ' only while Trial is "0", so the state decided above also changes what these tips say.
        If Trial = "0" Then
            toolTip1.SetToolTip(Me.Label233, "CLICK to SAVE CW KEYER 1")
            toolTip1.SetToolTip(Me.Label234, "CLICK to SAVE CW KEYER 2 (only KEY 1 without register)")
            toolTip1.SetToolTip(Me.Label235, "CLICK to SAVE CW KEYER 3 (only KEY 1 without register)")
            toolTip1.SetToolTip(Me.Label236, "CLICK to SAVE CW KEYER 4 (only KEY 1 without register)")
            toolTip1.SetToolTip(Me.Label237, "CLICK to SAVE CW KEYER 5 (only KEY 1 without register)")
        Else
            toolTip1.SetToolTip(Me.Label233, "CLICK to SAVE CW KEYER 1")
            toolTip1.SetToolTip(Me.Label234, "CLICK to SAVE CW KEYER 2")
            toolTip1.SetToolTip(Me.Label235, "CLICK to SAVE CW KEYER 3")
            toolTip1.SetToolTip(Me.Label236, "CLICK to SAVE CW KEYER 4")
            toolTip1.SetToolTip(Me.Label237, "CLICK to SAVE CW KEYER 5")
        End If

        toolTip1.SetToolTip(Me.BtClarifier, "CLARIFIER OFF RX TX RTX MAIN - RIGHT CLICK TO CLEAR SUB")
        toolTip1.SetToolTip(Me.BtClarifierSub, "CLARIFIER OFF RX TX RTX SUB - RIGHT CLICK TO CLEAR SUB (CLAR problem FOR FTDX10 FT710 please read the info on our web HISTORY!")

        toolTip1.SetToolTip(Me.BtEQtab, "MICROPHONE CHART view of the Parametric Equalizer EQ1 EQ2 EQ3")
        ' This call replaces the text set on the line above, so BtEQtab shows only the processor
        ' chart text.
        toolTip1.SetToolTip(Me.BtEQtab, "PROCESSOR CHART view of the Parametric Equalizer pEQ1 pEQ2 pEQ3")
        ' toolTip1 belongs to this form, yet it also serves a control on frmMonitor, another form.
        toolTip1.SetToolTip(frmMonitor.CheckBox1, "Always on TOP")
        toolTip1.SetToolTip(Me.Button175, "START EXT RADIO SCREEN/MONITOR WINDOW")
        toolTip1.SetToolTip(Me.ButtonStart, "START IN-APP RADIO SCREEN/MONITOR WINDOW")
        toolTip1.SetToolTip(Me.TextBox1, "INFO TEXT FOR USB DEVICE")
        toolTip1.SetToolTip(Me.ComboBoxSources, "USB VIDEO CAPTURE DEVICES")
        toolTip1.SetToolTip(Me.ComboBoxModes, "USB VIDEO MODES (YAESU DVI-D>HDMI setup MENU for 800x600 or 640x480")
        toolTip1.SetToolTip(Me.ChkOnTop, "Always On Top!")
        toolTip1.SetToolTip(Me.ChkAutostart, "CHECK TEMPERATURE FOR FTDX101D/MP DURING RADIO POWER OFF!")
        ' Replaces the waterfall text given to HScrollBar48 earlier in this list.
        toolTip1.SetToolTip(Me.HScrollBar48, "WATERFALL LEVEL for MAIN/SUB")
        toolTip1.SetToolTip(Me.Label248, "SystemInfo: Number of forced CAT polling requests from software! (0-100)")
        toolTip1.SetToolTip(Me.Label271, "SystemInfo: Number of CAT received as <?;>! (0-100)")
        toolTip1.SetToolTip(Me.Label282, "SystemInfo: WiFi Antenna Switch request if frequency label MAIN/SUB/TX change! (0-100)")
        toolTip1.SetToolTip(Me.Label222, "SystemInfo: ANTenna 1-2-3 Switch request if frequency label MAIN/SUB/TX change! (0-100)")
        toolTip1.SetToolTip(Me.Label9, "AF GAIN click for 0")
        toolTip1.SetToolTip(Me.Label16, "AF GAIN click for 0")
        toolTip1.SetToolTip(Me.Label225, "RF GAIN click for 0")
        toolTip1.SetToolTip(Me.Label226, "RF GAIN click for 0")
        toolTip1.SetToolTip(Me.Label232, "SQ GAIN click for 0")
        toolTip1.SetToolTip(Me.Label231, "SQ GAIN click for 0")
        toolTip1.SetToolTip(Me.Button189, "OPEN THE EXTERNAL MACRO WINDOW")
        toolTip1.SetToolTip(Me.Button177, "SEND MACRO 1")
        toolTip1.SetToolTip(Me.Button178, "SEND MACRO 2")
        toolTip1.SetToolTip(Me.Button179, "SEND MACRO 3")
        toolTip1.SetToolTip(Me.Button180, "SEND MACRO 4")
        toolTip1.SetToolTip(Me.Button181, "SEND MACRO 5")
        toolTip1.SetToolTip(Me.Button182, "SEND MACRO 6")
        toolTip1.SetToolTip(Me.Button183, "SEND MACRO 7")
        toolTip1.SetToolTip(Me.Button184, "SEND MACRO 8")
        toolTip1.SetToolTip(Me.Button185, "SEND MACRO 9")
        toolTip1.SetToolTip(Me.Button186, "SEND MACRO 10")
        toolTip1.SetToolTip(Me.Button187, "SEND MACRO 11")
        toolTip1.SetToolTip(Me.Button188, "SEND MACRO 12")
        toolTip1.SetToolTip(Me.PictureBox6, "Open PC AUDIO CONTROL for RX/TX sound card!")
        toolTip1.SetToolTip(Me.Label265, "Press F1-5 PC KEY to SEND CW KEYER MSG")
        toolTip1.SetToolTip(Me.Label266, "Press F1-5 PC KEY to SEND CW KEYER MSG")
        toolTip1.SetToolTip(Me.Label267, "Press F1-5 PC KEY to SEND CW KEYER MSG")
        toolTip1.SetToolTip(Me.Label268, "Press F1-5 PC KEY to SEND CW KEYER MSG")
        toolTip1.SetToolTip(Me.Label269, "Press F1-5 PC KEY to SEND CW KEYER MSG")

        toolTip1.SetToolTip(Me.Button3, "CAT MENU request for 'EX' commands")
        toolTip1.SetToolTip(Me.Button2, "KEYER MSG for CW")
        toolTip1.SetToolTip(Me.Button25, "KEYER MSG for RTTY")
        toolTip1.SetToolTip(Me.Button46, "KEYER MSG for PSK")
        toolTip1.SetToolTip(Me.CbScrollCMD, "Monitor ALL CAT POLLING <INPUT>")
        toolTip1.SetToolTip(Me.CbScrollSPE, "Monitor the special CAT POLLING <OUTPUT> TO EXT1 and EXT2 NULLMODEM COM")
        toolTip1.SetToolTip(Me.Button22, "Force CAT AI ON")
        toolTip1.SetToolTip(Me.Button23, "Force CAT AI OFF")
        toolTip1.SetToolTip(Me.Button149, "CLEAR ALL CAT TEXT WINDOW!")
        toolTip1.SetToolTip(Me.Button146, "CLEAR ALL CAT TEXT WINDOW!")
        toolTip1.SetToolTip(Me.Button147, "CLEAR ALL CAT TEXT WINDOW!")
        toolTip1.SetToolTip(Me.TxtCAT, "SCROLL ONLY THIS COMMAD - ENTER CAT command")
        toolTip1.SetToolTip(Me.TxtCatTX, "Send this CAT command to transceiver with or without ';' on end command!")
        toolTip1.SetToolTip(Me.TxtCatTXtx, "Send this CAT command to transceiver with or without ';' on end command!")

        toolTip1.SetToolTip(Me.CmbWiFiANT160, "WiFi ANTENNA SWITCH 160m")
        toolTip1.SetToolTip(Me.CmbWiFiANT80, "WiFi ANTENNA SWITCH 80m")
        toolTip1.SetToolTip(Me.CmbWiFiANT60, "WiFi ANTENNA SWITCH 60m")
        toolTip1.SetToolTip(Me.CmbWiFiANT40, "WiFi ANTENNA SWITCH 40m")
        toolTip1.SetToolTip(Me.CmbWiFiANT30, "WiFi ANTENNA SWITCH 30m")
        toolTip1.SetToolTip(Me.CmbWiFiANT20, "WiFi ANTENNA SWITCH 20m")
        toolTip1.SetToolTip(Me.CmbWiFiANT17, "WiFi ANTENNA SWITCH 17m")
        toolTip1.SetToolTip(Me.CmbWiFiANT15, "WiFi ANTENNA SWITCH 15m")
        toolTip1.SetToolTip(Me.CmbWiFiANT12, "WiFi ANTENNA SWITCH 12m")
        toolTip1.SetToolTip(Me.CmbWiFiANT10, "WiFi ANTENNA SWITCH 10m")
        toolTip1.SetToolTip(Me.CmbWiFiANT6, "WiFi ANTENNA SWITCH 6m")
        toolTip1.SetToolTip(Me.CmbWiFiANT4, "WiFi ANTENNA SWITCH 4m")
        toolTip1.SetToolTip(Me.CmbWiFiANT0, "WiFi ANTENNA SWITCH BCL")

        toolTip1.SetToolTip(Me.ChkAntMain, "Auto change FTDX101 ANT1-2-3 from frequency/band")
        toolTip1.SetToolTip(Me.ChkAntWiFi, "Auto change ANT1-8 from frequency/band using a WiFi Antenna Switch (info by info@radiosoft.example)")
        toolTip1.SetToolTip(Me.LblDetectFreq, "Frequency antenna switch detected")
        toolTip1.SetToolTip(Me.LblDetectBand, "Band antenna switch detected")
        toolTip1.SetToolTip(Me.LblDetectAnt, "Antenna switch MAIN 1-3 (FTDX101D/MP)")
        toolTip1.SetToolTip(Me.LblDetectAntSub, "Antenna switch SUB 1-3 (FTDX101D/MP)")
        toolTip1.SetToolTip(Me.LblDetectAntWifi, "WiFi antenna switch number 1-8 (info info@radiosoft.example)")
        toolTip1.SetToolTip(Me.Label283, "WiFi antenna switch 1-8 (info for hardware info@radiosoft.example)")
        toolTip1.SetToolTip(Me.BtMain, "Select antenna for MAIN VFO only")
        toolTip1.SetToolTip(Me.BtSub, "Select antenna for SUB VFO only")
        toolTip1.SetToolTip(Me.BtMainSub, "Select antenna for MAIN and SUB VFO")
        toolTip1.SetToolTip(Me.BtTX, "Select antenna for TX VFO only")

        toolTip1.SetToolTip(Me.TextBox14, "IP with or without http:// - for https:// please include it!")
        toolTip1.SetToolTip(Me.TextBox15, "NAT port number")

        toolTip1.SetToolTip(Me.TXTantWifi1, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi2, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi3, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi4, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi5, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi6, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi7, "Default address")
        toolTip1.SetToolTip(Me.TXTantWifi8, "Default address")

        toolTip1.SetToolTip(Me.BtExport, "EXPORT TEXT DATA to EXCEL or CLIPBOARD or EXIT")
        toolTip1.SetToolTip(Me.TextBox16, "MINIMUM TEMPERATURE (in degrees) to be maintained for 4 seconds before shutting down the FTDX101 from 20°C to 50°C (DEFAULT <38°C")

        toolTip1.SetToolTip(Me.CmbPortPTT, "Select the desired <COMxx> or text <CAT> to use remote PTT")
        toolTip1.SetToolTip(Me.Label292, "Force SPACE to be used exclusively for PTT. Uncheck to restore normal use.")
        toolTip1.SetToolTip(ChkSpacePTT, "Force SPACE to be used exclusively for PTT. Uncheck to restore normal use.")
        toolTip1.SetToolTip(RadioButtonRtsPTT, "Enable PTT via RTS on the COM port.")
        toolTip1.SetToolTip(RadioButtonDtrPTT, "Enable PTT via DTR on the COM port.")

        ' Default selections for the five channel code lists and the scan timer list. They are set
        ' before LoadSettings and LoadSettings2 run.
        CmbCodeCH1.SelectedItem = "000 67.0"
        CmbCodeCH2.SelectedItem = "000 67.0"
        CmbCodeCH3.SelectedItem = "000 67.0"
        CmbCodeCH4.SelectedItem = "000 67.0"
        CmbCodeCH5.SelectedItem = "000 67.0"
        CmbTimerScanCH.SelectedItem = "1.5"

        ' Blocks the UI thread for half a second before the serial ports are set up. The window
        ' cannot repaint or respond during this pause.
        System.Threading.Thread.Sleep(500)


        ' SerialPort1 is closed before its PortName changes, because the PortName setter throws
        ' InvalidOperationException on an open port. Closing a port that is not open does nothing.
        SerialPort1.Close()
        Dim ports As String()
        ' GetPortNames lists the COM ports present at this moment. With none, the array is empty,
        ' UBound returns -1 and the loop body never runs.
        ports = SerialPort.GetPortNames()
        Dim X As Integer

        For X = 0 To UBound(ports, 1)
            CmbPort.Items.Add(ports(X))
        Next

        ' The name comes from whatever text CmbPort holds now, before LoadSettings runs, and is
        ' both stored in COMPort1 and applied to SerialPort1. If that text is empty, the PortName
        ' setter raises ArgumentException, which lands in errorel.
        COMPort1 = CmbPort.Text

        SerialPort1.PortName = COMPort1

        ' The same close, list and bind sequence for SerialPort2, fed by CmbPort2 and stored in
        ' COMPort2. Each list calls GetPortNames itself, so the lists are filled independently.
        SerialPort2.Close()
        Dim ports2 As String()
        ports2 = SerialPort.GetPortNames()
        Dim Y As Integer

        For Y = 0 To UBound(ports2, 1)
            CmbPort2.Items.Add(ports2(Y))
        Next

        ' As with the first port, the current combo text is taken before any saved settings are
        ' loaded.
        COMPort2 = CmbPort2.Text

        SerialPort2.PortName = COMPort2


        ' Third port: CmbPort3 feeds COMPort4 and SerialPort3.
        SerialPort3.Close()
        Dim ports3 As String()
        ports3 = SerialPort.GetPortNames()
        Dim Z As Integer

        For Z = 0 To UBound(ports3, 1)
            CmbPort3.Items.Add(ports3(Z))
        Next

        COMPort4 = CmbPort3.Text

        SerialPort3.PortName = COMPort4

        SerialPort4.Close()
        Dim ports4 As String()
        ports4 = SerialPort.GetPortNames()
        ' The PTT list gets the literal entry "CAT" first, ahead of the real port names, so index
        ' 0 is never a COM port. SerialPort4.PortName may therefore be set to "CAT". This method
        ' never opens SerialPort4, and when "CAT" is chosen the branch near the end closes it.
        CmbPortPTT.Items.Add("CAT")
        Dim W As Integer
        For W = 0 To UBound(ports4, 1)
            CmbPortPTT.Items.Add(ports4(W))
        Next
        COMportPTT = CmbPortPTT.Text
        SerialPort4.PortName = COMportPTT

        ' sExtra and s are reset to empty strings before either settings pass runs.
        sExtra = ""
        s = ""

        ' The window is made visible in the middle of Load, so the trial message box below appears
        ' over a form that is already shown.
        Me.Visible = True

        ' LoadSettings runs after all four port lists are filled and after the PortName values
        ' were taken from the combo texts.
        LoadSettings()

        ' Trial state only: an information box is shown first, then VersioneTrial runs.
        If Trial = "0" Then
            Dim msg2 As String
            msg2 = "Not ALL OPTIONS JET ACTIVE - TRIAL TEST RELEASE"
            MsgBox(msg2, vbOKOnly + vbInformation)

            VersioneTrial()

        End If

        ' Trial only ever holds 0 or 1 in this method, so "not 1" picks the same case as the trial
        ' test above. In that case the Register menu item is painted red.
        If Trial <> "1" Then
            RegisterToolStripMenuItem.ForeColor = Color.Red
        End If

        ' LoadPreset runs only in the registered state, after the first settings pass.
        If Trial = "1" Then
            LoadPreset()
        End If

        ' Spegnere is reset to 0 on every load.
        Spegnere = 0

        ' Sets the z-order: the picture box and three labels are raised above overlapping controls
        ' and the two span lists are pushed behind. The stacking therefore does not depend on the
        ' order of the designer code.
        PictureBox2.BringToFront()
        Label241.BringToFront()
        Label242.BringToFront()
        Label243.BringToFront()

        CmbSPAN.SendToBack()
        CmbSPAN2.SendToBack()

        ' Label283 gets its off text before LoadSettings2 runs.
        Label283.Text = "WIFI ANTENNA: OFF"

        EnumerateVideoDevices()

        ' LoadSettings2 runs before the PTT choice is read. The branch below therefore tests the
        ' combo text as it stands after this pass, while SerialPort4.PortName and COMportPTT were
        ' copied from the text before both settings passes.
        LoadSettings2()
        ' With "CAT" selected, no COM line is used for PTT. The port is closed if open, DTR and
        ' RTS are both set false so neither line stays asserted, and both RTS and DTR radio
        ' buttons are cleared. On a closed port the two Enable values are only stored and take
        ' effect at the next Open.
        If CmbPortPTT.Text = "CAT" Then
            If SerialPort4.IsOpen Then
                SerialPort4.Close()
            End If
            SerialPort4.DtrEnable = False
            SerialPort4.RtsEnable = False
            RadioButtonRtsPTT.Checked = False
            RadioButtonDtrPTT.Checked = False

        Else
            ' Any other choice, a real COM port name, is handed to ControlloPTT.
            ControlloPTT()
        End If

        ' Reached only when no error occurred. Clearing the flag marks the end of load.
        isLoading = False

        ' Stops the normal path from running on into the error handler below.
        Exit Sub

errorel:
        ' Shows one fixed message whatever the cause. The method then returns with no Resume, so
        ' the steps after the failing line are not run.
        MsgBox("LOAD Error Or DEMO/TRIAL PROBLEM: PLEASE CONTACT SUPPORT WITH THIS INFO AND PLEASE REGISTER SOFTWARE!", vbExclamation)

    End Sub


End Class

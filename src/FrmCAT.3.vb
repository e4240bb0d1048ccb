' Switches a radio off and on over a CAT serial link, sends single CAT text commands from buttons,
' ends the trial on a timer and writes settings to an INI file. Spegni stops the polling timers,
' shuts any camera and monitor form, sends "PS0;" twice with pauses, clears the port buffers,
' resets meters, labels and progress bars to idle text, closes the second and third ports and
' leaves LblDMP reading "DETECT RTX". Accendi sends "PS1;" twice, restarts Timer1, waits about
' four seconds, sends "ID;" only while LblDMP still holds that marker, then calls
' RichiestaComandi. The command buttons share one guard: SerialPort1 must be open and Button13
' must not read "OFF". Almost every routine uses On Error Resume Next, so a failing step is
' skipped and the rest still runs.
Imports System.IO.Ports

Partial Public Class FrmCAT
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Spegni clears this to an empty string, together with s, when the radio is switched off.
    ''' </summary>
    Private inputData As String

    ''' <summary>
    ''' "0" selects the demo window title and lets Timer3 end the trial; "1" selects the registered
    ''' title; any other value leaves the title untouched and makes Timer3 do nothing.
    ''' </summary>
    Public Trial As String

    ''' <summary>
    ''' "C" or a blank value resets the temperature label to °C, "F" resets it to °F; SaveSettings
    ''' stores it under the Gradi section.
    ''' </summary>
    Public Gradi As String

    ''' <summary>
    ''' Pause unit for the power-off sequence: ten steps of 100 ms give the 1000 ms wait after each
    ''' "PS0;".
    ''' </summary>
    Private Const CatGapMs As Integer = 100


    Friend WithEvents LblS11 As Label
    Friend WithEvents LblS22 As Label
    Friend WithEvents Button72 As Button

#Region "ACCENDI SPEGNI LA RADIO"

    ''' <summary>
    ''' Runs on the UI thread and blocks while it sleeps, which is why it calls Application.DoEvents
    ''' between stages so label changes get painted.
    ''' </summary>
    Private Sub Spegni()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Invia il comando PS0; che spegne la radio yAESU F EVITA LO SPEGNIMENTO COATTO
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        On Error Resume Next
        ' Both timers are stopped first so their ticks don't run while the shutdown sequence is
        ' under way.
        Timer1.Stop()
        Timer2.Stop()

        LblDMP.Text = "TIMER OFF"
        Application.DoEvents()

        Button6.ForeColor = Color.Black
        Button6.Text = "OPEN COM"

        Button145.ForeColor = Color.Black
        Button145.Text = "OPEN COM"

        Button13.Text = "OFF"

        Button13.BackColor = System.Drawing.Color.Maroon

        Application.DoEvents()

        ''microfonoalto
        Label286.Visible = False

        ''aggiorna frq
        LblQrgA.Text = "A:   ---WAIT---"
        LblQrgB.Text = "B:   ---WAIT---"

        LblDMP.Text = "PSE WAIT"
        Application.DoEvents()

        ButtonStart.ForeColor = Color.Black
        ButtonStart.Text = "START"

        Button175.ForeColor = Color.Black

        ' When the main form's camera is running, it is stopped, the monitor form closed, and
        ' PictureBox2 with its labels brought back above the span combo boxes.
        If Not VideoSourcePlayer1.VideoSource Is Nothing Then
            CameraStop()

            frmMonitor.Close()

            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black

            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            Application.DoEvents()

        End If

        ' Covers the case where the monitor form is open with its own camera; the camera is
        ' stopped before the form is closed, as the inline comments require.
        If frmMonitor.Visible = True Then
            If Not frmMonitor.VideoSourcePlayer1.VideoSource Is Nothing Then
                CameraStop() 'prima chiude La Camera
            End If

            frmMonitor.Close() 'poi chiude Il Form Audio e relativo processo

            ButtonStart.Text = "START"
            Button175.ForeColor = Color.Black

            PictureBox2.BringToFront()
            Label241.BringToFront()
            Label242.BringToFront()
            Label243.BringToFront()
            CmbSPAN.SendToBack()
            CmbSPAN2.SendToBack()
            Application.DoEvents()
        End If

        ' "PS0;" is sent twice with a full second after each; the second wait also pumps messages
        ' every 100 ms so the window stays responsive.
        SafeWrite("PS0;")

        For i As Integer = 1 To 10
            Threading.Thread.Sleep(CatGapMs)
        Next i

        SafeWrite("PS0;")

        For i As Integer = 1 To 10
            Threading.Thread.Sleep(CatGapMs)

            Application.DoEvents()
        Next i

        ' Discarded only after the waits, so any replies to the power-off commands are dropped;
        ' SerialPort1 itself stays open here.
        SerialPort1.DiscardInBuffer()
        SerialPort1.DiscardOutBuffer()

        Application.DoEvents()

        inputData = ""
        s = ""

        LblDMP.Text = "CLOSE COM"
        Application.DoEvents()
        LblDMP.Text = "COM OFF"
        Application.DoEvents()

        ''clear
        LblS1.Text = "S 0.0"
        LblS11.Text = "S 0.0"
        LblS2.Text = "S 0.0"
        LblS22.Text = "S 0.0"
        ''nostore memo
        Preset1.Visible = False
        BtMemData.BackColor = Color.LightGray
        Preset2.Visible = False
        BtMemData2.BackColor = Color.LightGray
        Preset3.Visible = False
        BtMemPhone.BackColor = Color.LightGray
        Preset4.Visible = False
        BtMemPhone2.BackColor = Color.LightGray
        ''clear all
        LblPower.Text = "0 W"
        LblPO.Text = "0 W"
        LblSWR.Text = "0.0"
        LblALC.Text = "0"
        LblCOMP.Text = "0db"
        LblID.Text = "0 A"
        LblVDD.Text = "0 V"
        If Gradi = "C" Or Trim(Gradi) = "" Then LblTEMP.Text = "0 °C"
        If Gradi = "F" Then LblTEMP.Text = "- °F"

        ' First zeroing of every progress bar; the same set is zeroed again after the pause below.
        PBs1.Value = 0
        PBs2.Value = 0
        PBpo.Value = 0
        PBswr.Value = 0
        PBalc.Value = 0
        PBcomp.Value = 0
        PBid.Value = 0
        PBvdd.Value = 0
        PBtemp.Value = 0
        PB1.Value = 0
        PB2.Value = 0

        LblDMP.Text = "RESET CAT"
        Application.DoEvents()

        Sleep(500) ' breve attesa per far passare i comandi

        ' Zeroing a second time leaves every bar at 0 even if a handler run by the DoEvents above
        ' changed a value after the first pass.
        PBs1.Value = 0
        PBs2.Value = 0
        PBpo.Value = 0
        PBswr.Value = 0
        PBalc.Value = 0
        PBcomp.Value = 0
        PBid.Value = 0
        PBvdd.Value = 0
        PBtemp.Value = 0
        PB1.Value = 0
        PB2.Value = 0

        ''clrrx
        LblClarRxMain.Text = "CLR RX"
        LblClarRxSub.Text = "CLR RX"
        ''wflvl
        Label249.Text = "WF LVL"
        Label250.Text = "WF LVL"


        ''change cmd

        LblAnt.Text = ""
        LblRF.Text = ""
        LblShift.Text = ""
        LblWidth.Text = ""
        LblAgc.Text = ""
        LblIpo.Text = ""

        LblAntSub.Text = ""
        LblRFSub.Text = ""
        LblShiftSub.Text = ""
        LblWidthSub.Text = ""
        LblAgcSub.Text = ""
        LblIpoSub.Text = ""

        LblAnt.Text = "ANT"
        LblRF.Text = "RF"
        LblShift.Text = "MAIN"
        LblWidth.Text = "MAIN"
        LblAgc.Text = "AGC"
        LblIpo.Text = "IPO"

        LblAntSub.Text = "ANT"
        LblRFSub.Text = "RF"
        LblShiftSub.Text = "SUB"
        LblWidthSub.Text = "SUB"
        LblAgcSub.Text = "AGC"
        LblIpoSub.Text = "IPO"

        ''rst def FXThis
        LblQrgA.ForeColor = Color.Aqua
        LblQrgB.ForeColor = Color.DarkGray
        Button72.Text = "RX"
        Button72.BackColor = Color.Lime
        LblQrgA.ForeColor = Color.Aqua
        LblQrgB.ForeColor = Color.DarkGray

        ''kill
        SerialPort2.DiscardInBuffer()
        SerialPort2.DiscardOutBuffer()
        SerialPort2.Close()

        SerialPort3.DiscardInBuffer()
        SerialPort3.DiscardOutBuffer()
        SerialPort3.Close()


        ' Accendi compares LblDMP with this exact text before sending "ID;", so both strings must
        ' be changed together.
        LblDMP.Text = "DETECT RTX"


        ''reset titolo
        If Trial = "0" Then Text = " CAT & SPLITTER " & Versione & " © Mario mario@mail.example <LIMITED DEMO TRIAL>"
        If Trial = "1" Then Text = " CAT & SPLITTER " & Versione & " © Mario mario@mail.example <REGISTERED: " & NomeKey & ">"

        ''clr qrg
        LblQrgA.Text = "A:  ---------------"
        LblQrgB.Text = "B:  ---------------"

        ''clr led
        Label248.Text = "00"
        Label271.Text = "00"
        Label222.Text = "00"
        Label282.Text = "00"

        LblDetectFreq.Text = "FREQUENCY"
        LblDetectBand.Text = "OFF"
        LblDetectAnt.Text = "OFF"
        LblDetectAntSub.Text = "OFF"
        LblDetectAntWifi.Text = "OFF"
        Label283.Text = "WIFI ANTENNA: OFF"
        Label285.Text = "Freq. ANT1-3"
        Label284.Text = "Freq. WiFi ANT1-8"

        Button13.ForeColor = Color.Red

        ' The WiFi antenna tracking values go back to -1 and the mismatch counter to 0, so
        ' comparisons start fresh in the next session.
        AntennaWifiAttesa = -1
        AntennaWifiReale = -1
        wifiMismatchCount = 0

    End Sub

    ''' <summary>
    ''' Blocks the UI thread for roughly 4.25 s in total: 250 ms between the two power-on commands
    ''' plus the 40-step wait.
    ''' </summary>
    Private Sub Accendi()
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Invia il comando PS1; che accende la radio yAESU F EVITA LO SPEGNIMENTO COATTO
        ' bottone verde
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        On Error Resume Next

        LblQrgA.Text = "A:   ---WAIT---"
        LblQrgB.Text = "B:   ---WAIT---"


        ' "PS1;" goes out twice, 250 ms apart; Timer1 is started right after, before the radio has
        ' finished powering up.
        SafeWrite("PS1;")
        Sleep(250)
        SafeWrite("PS1;")

        Button13.Text = "ON"
        Timer1.Start()

        Application.DoEvents()

        'attesa manuale 4 SECONDI Accensione radio per non mandare comandi troppo veloci e dare errore
        For i As Integer = 1 To 40
            Application.DoEvents()
            Sleep(100)
        Next i

        'qui riparte e si ferma [DETECT RTX]
        If LblDMP.Text = "DETECT RTX" Then

            SafeWrite("ID;")

        End If

        ' ABBASSA IL TX POWER PER I FT991
        If Mid(IDrtx, 1, 5) = "FT991" Then SafeWrite("EX111;")

        'interroga radio
        RichiestaComandi()

    End Sub
#End Region

    ''' <summary>
    ''' Timer1 is stopped around the write so a polling tick doesn't interleave its own command with
    ''' "AI1;".
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        'SEND AI1 CAT INFO TO VFO CAT radio

        On Error Resume Next

        ' Or evaluates both sides; either a closed port or a power button reading "OFF" shows the
        ' message instead of sending.
        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT22)")

        Else

            If SerialPort1.IsOpen Then
                RichTextBox1.Text = "AI1 INFO CAT [ON]..." & vbNewLine & vbNewLine
                Timer1.Stop()

                SafeWrite("AI1;")

                Timer1.Start()
            End If

        End If

    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        'SEND AI0 CAT INFO TO VFO CAT radio

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then
            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT23)")
        Else

            If SerialPort1.IsOpen Then
                RichTextBox1.Text = "AI0 INFO CAT [OFF]..." & vbNewLine & vbNewLine
                Timer1.Stop()

                SafeWrite("AI0;")

                Timer1.Start()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs only for a demo copy; disabling the timer first keeps the message from repeating on
    ''' later ticks.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        On Error Resume Next

        If Trial = "0" Then
            Timer3.Enabled = False
            MsgBox("TIMEOUT DEMO/TRIAL EXIT - PLEASE SUPPORT APPLICATION" & vbNewLine & vbNewLine & "Email request to mario@mail.example", MsgBoxStyle.Information)
            Registrazione()
            ' The registration code is copied inside square brackets, then the registration page
            ' is opened and processes matching the ftdx101* image name are ended.
            My.Computer.Clipboard.SetText("[" & FrmRegister.TxtCode.Text & "]")
            Process.Start("http://registration.example/serial.htm")
            Shell("taskkill /F /IM ftdx101*", AppWinStyle.MinimizedFocus)
        End If

    End Sub

    ''' <summary>
    ''' Asks for both status reports, "ZI0;" and "ZI1;", one after the other, without stopping
    ''' Timer1.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs)
        'STATUS CAT INFO REPORT MAIN-VFO

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT21)")

        Else

            SafeWrite("ZI0;")
            SafeWrite("ZI1;")

        End If

    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        'SEND  CAT commands TO VFO CAT radio

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT25)")
        Else
            ' FT991 is matched by prefix, so its variants are covered, while FT710 and FTX1 must
            ' match exactly.
            If Mid(IDrtx, 1, 5) = "FT991" Or IDrtx = "FT710" Or IDrtx = "FTX1" Then

                MsgBox("CAT command not available for FT710/991/991A/FTX1!")

            Else

                ' MenuRTTY is 0 while the command list is loaded and set to 1 only after Timer7
                ' has started, just before the first command goes out.
                MenuRTTY = 0
                Timer1.Start()

                If SerialPort1.IsOpen Then
                    RichTextBox1.Text = "RTTY MEMORY KEYER:" & vbNewLine & vbNewLine
                    SetCommands(commands)
                    Timer1.Stop()
                    ' Val turns a blank or non-numeric polling box into 0, which the timer
                    ' rejects; On Error Resume Next then skips the line and Timer7 keeps its
                    ' previous interval.
                    Timer7.Interval = CInt(Val(TxtPollingMS.Text))
                    Timer7.Start()
                    MenuRTTY = 1

                    SendCommand()

                End If
            End If

        End If

    End Sub

    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        'SEND FA FB INFO SAVE

        On Error Resume Next

        If SerialPort1.IsOpen = False Or Button13.Text = "OFF" Then

            MsgBox("PLEASE OPEN CAT RADIO COM (Ref:BT27)")
        Else

            ' "SV;" is sent first, then both VFO frequencies are requested in one write.
            SafeWrite("SV;")
            SafeWrite("FA;FB;")

        End If

    End Sub

    ''' <summary>
    ''' Does nothing while isLoading is set; otherwise both settings groups are saved and the save
    ''' button goes back to black, undoing BottoneRossoSave.
    ''' </summary>
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click

        On Error Resume Next

        If isLoading = True Then Exit Sub

        SaveSettings()
        SaveSettings2()

        Button50.ForeColor = Color.Black
        MsgBox("OK - CONFIG SAVED", MsgBoxStyle.Information)
    End Sub

    ''' <summary>
    ''' Turns the save button red to flag unsaved changes; skipped while loading so filling the
    ''' controls from the file doesn't flag them.
    ''' </summary>
    Public Sub BottoneRossoSave()
        If isLoading = True Then Exit Sub

        Button50.ForeColor = Color.Red
    End Sub

    Private Sub SaveSettings()
        On Error Resume Next

        ' Every key is written to fileini.ini in AppPath2, grouped by section, with False as the
        ' last argument each time.
        IniWrite(AppPath2 & "\fileini.ini", "COM1-YAESU", "COM1", CmbPort.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM1-YAESU", "BAUD1", CmbBaud1.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "COM2", CmbPort2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "BAUD2", CmbBaud2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "DATABIT2", CmbDataBits2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "STOPBIT2", CmbStopBit2.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "PARITY2", CmbParity2.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "COM3", CmbPort3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "BAUD3", CmbBaud3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "DATABIT3", CmbDataBits3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "STOPBIT3", CmbStopBit3.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "COM3-EXT", "PARITY3", CmbParity3.Text, False)

        IniWrite(AppPath2 & "\fileini.ini", "COM2-SPE", "Chk8chr", CStr(Chk8chr.Checked), False)
        IniWrite(AppPath2 & "\fileini.ini", "COM2-EXT", "Chk8chr2", CStr(Chk8chr2.Checked), False)

        IniWrite(AppPath2 & "\fileini.ini", "OnTop", "chkOnTop", CStr(ChkOnTop.Checked), False)
        IniWrite(AppPath2 & "\fileini.ini", "SWR-alarm", "SWR", CStr(CbSWR.Checked), False)
        IniWrite(AppPath2 & "\fileini.ini", "SWR-power", "SWRpwr", CStr(CbSWRpwr.Checked), False)
        IniWrite(AppPath2 & "\fileini.ini", "SPLITx2", "Split", CStr(ChkSplit.Checked), False)

        IniWrite(AppPath2 & "\fileini.ini", "RTS", "RTS", CStr(ChkRTS.Checked), False)
        IniWrite(AppPath2 & "\fileini.ini", "ChkCatFreq", "ChkCatFreq", CStr(ChkCatFreq.Checked), False)

        IniWrite(AppPath2 & "\fileini.ini", "Gradi", "Gradi", Gradi, False)

        '' *** AUTOSTART ***
        IniWrite(AppPath2 & "\fileini.ini", "AutoStart", "AutoStart", CStr(ChkAutostart.Checked), False)

        '' *** POLLING ***
        IniWrite(AppPath2 & "\fileini.ini", "Polling", "Polling", CStr(ChkPolling.Checked), False)
        IniWrite(AppPath2 & "\fileini.ini", "Polling", "TxtPollingMS", TxtPollingMS.Text, False)

        '' *** KEYER [latenza rtx vs keyer] ***
        IniWrite(AppPath2 & "\fileini.ini", "Keyer", "TxtRPTsec", TxtRPTsec.Text, False)
        IniWrite(AppPath2 & "\fileini.ini", "Keyer", "CmbKeyer", CmbKeyer.Text, False)

        '' *** VELOCE FT8  ***
        IniWrite(AppPath2 & "\fileini.ini", "ChkFT8Band", "ChkFT8Band", CStr(ChkFT8Band.Checked), False)

        ' Non-numeric text, values whose rounded integer is below 20, or values above 50 are
        ' replaced with 38: "15" becomes 38, "45" stays, "abc" becomes 38 because OrElse stops
        ' before CInt runs.
        If Not (IsNumeric(TextBox16.Text) AndAlso CInt(TextBox16.Text) >= 20) OrElse CInt(TextBox16.Text) > 50 Then
            TextBox16.Text = "38"
        End If

        ' Written after the range check, so the stored value is always a number whose integer
        ' rounding falls between 20 and 50.
        IniWrite(AppPath2 & "\fileini.ini", "HTemperature", "HTemperature", TextBox16.Text, False)

    End Sub

End Class
